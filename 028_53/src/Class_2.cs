/*
 * Calls Method_2 once on a new Class_1, then prints its return value and the field num.
 */
using System;
namespace 예제5_3
{
    class Class_2
    {
        [STAThread]
        static void Main(string[] args)
        {
            Class_1 comm = new Class_1();

            int k = comm.Method_2();

            Console.WriteLine("Class_1의 Method_2()에서 받아온 num의 값은 :{0}", k);
            // Shows 1, the same as the previous line, because Method_2 raised num from 0 to 1
            // before returning it.
            Console.WriteLine("Class_1의 Method_2()에서 가져온 num의 값은 :{0}", comm.num);
         }
    }
}
