/*
 * Creating a Derived runs BASE's constructor first (k = 10, name passed up), then Derived's own
 * message; Main then prints both fields through inherited Func1.
 */
using System;

namespace 예제6_3 {
    class BASE {
        int k;
        string name;

        public BASE(string name) {
            k = 10; this.name = name;
            Console.WriteLine("BASE 클래스의 생성자");
        }
        protected void Func1() => Console.WriteLine
             ("{0}의 나이는 {1}살입니다.", name, k);

    }
    class Derived : BASE {
        public Derived() : base("고길동") => Console.WriteLine
             ("Derived 클래스의 생성자");
        static void Main(string[] args) {
            // Protected Func1 is callable here only because Main is a member of Derived.
            Derived a = new Derived();   a.Func1();
        }
    }
}
