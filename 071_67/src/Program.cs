/*
 * Calls an abstract method through a base-class reference, so Derived's override prints the
 * argument in a Korean sentence.
 */
using System;

namespace 예제6_7
{
    abstract class AbstractClass
    {
        public abstract void eat(string what);
    }
    class Derived : AbstractClass
    {
        public override void eat(string what) => Console.WriteLine("{0}을 먹습니다.", what);
    }

    class Program
    {
        public static void Main()
        {
            // The static type is abstract; dispatch picks Derived.eat at runtime.
            AbstractClass eater  = new Derived();
            eater.eat("밥");
        }
    }
}
