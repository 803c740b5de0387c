/*
 * Demonstrates inherited member access: the derived class's Main writes the public field, the
 * protected field and its own private field, while only the parent constructor sets the parent's
 * private field.
 */
using System;

// [예제6-2] 상속되는 멤버의 접근제어
// UML relation - 일반화

namespace 예제6_2
{
    class 부모
    {
        public int k;
        private int j;
        protected int h;
        public 부모()
        {
            k = 1;
            j = 1;
            h = 1;
            Console.WriteLine("부모 클래스의 생성자");
        }

        public void Func1() => Console.WriteLine("k={0}, j={1}, h={2}", k, j, h);
    }

    class 자식 : 부모
    {
        private int a;
        
        [STAThread]
        static void Main(string[] args)
        {
            자식 b = new 자식();
            b.Func1();
        
            b.k = 2;
            b.h = 2;
            b.a = 2;

            // Prints k=2, j=1, h=2, since j keeps the constructor's value.
            b.Func2();
        
        }
        public void Func2() => Func1();
    }
}
