/*
 * Creates a 자식 object, whose inherited 아버지 constructor sets k, j and h to 1, then prints them
 * through Func1 as "k=1, j=1, h=1".
 */
using System;

namespace 예제6_1
{
    class 아버지
    {
        public int k;   //public
        private int j;  // private
        protected int h;// protected

        public 아버지()
        {
            k = 1; j = 1; h = 1;
        }
        public void Func1() => Console.WriteLine("k={0}, j={1}, h={2}", k, j, h);
    }
    class 자식 : 아버지
    {
        int a;
        
        [STAThread]
        static void Main(string[] args)
        {
            자식 b = new 자식();
            // Func1 can print the private field j because Func1 is declared in 아버지, where j is
            // declared.
            b.Func1();
        }
    }
}
