/*
 * Shows member access under inheritance: a child instance changes the parent's public and
 * protected fields, then prints them through inherited methods.
 */
using System;

namespace 예제3_2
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
        public void Func1() => Console.WriteLine( "k={0}, j={1}, h={2}",k,j,h);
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
            // This compiles because Main sits inside 자식 and b is typed 자식. The field j stays
            // private to 부모, so the second print shows k=2, j=1, h=2.
            b.h = 2;
            b.a = 2;
            b.Func2();
        }

        public void Func2() => Func1();
    }
}
