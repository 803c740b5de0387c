/*
 * Creates a derived object whose inherited Func1 prints all three base fields, including private
 * j.
 */
using System;
namespace 예제3_1 {
    class 아버지 {
        public int k;
        int j;
        protected int h;
        public 아버지() { k = 1; j = 1; h = 1; }

        public void Func1()
        {
            Console.WriteLine("k={0}, j={1}, h={2}", k, j, h);
        }
    }

    class 자식 : 아버지
    {
        int a;
        [STAThread]
        static void Main(string[] args)
        {
            // The base constructor runs first and sets every field to 1, so the output is "k=1,
            // j=1, h=1".
            자식 b= new 자식();
            b.Func1();

        }
    }
}
