/*
 * Main calls an abstract method through a base-class reference, and runtime dispatch runs the
 * derived override that prints the message.
 */
using System;

namespace 예제3_7
{
    abstract class AbstractClass
    {
        public abstract void eat(string what); // 추상메소드 선언
    }
    class Derived : AbstractClass
    {
        public override void eat(string what) //추상메소드 재정의
        {
            Console.WriteLine("{0}을 먹습니다.", what);
        }
    }
    class EatingDemo
    {
        public static void Main()
        {
            AbstractClass a = new Derived();

            // Prints "밥을 먹습니다.".
            a.eat("밥");
        }
    }
}
