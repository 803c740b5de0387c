/*
 * Builds a Class_1 and calls Method_1 once, which prints its local counter.
 */
using System;

namespace 예제5_2
{
    class Class_1
    {
        int num = 0;
        public void Method_1()
        {
            // k is local and restarts at 0 on each call, so every call prints 1.
            int k = 0;
            k++;
            Console.WriteLine("Class_1의 Method_1()의 k은 : {0}", k);
        }

        int Method_2()
        {
            Console.WriteLine("Class_1의 Method_2()의 num은 : {0}", num);
            num++;
            return num;
        }
    }

    class Class_2
    {
        [STAThread]
        static void Main(string[] args)
        {
            Class_1 test = new Class_1();
            test.Method_1();
        }
    }
}
