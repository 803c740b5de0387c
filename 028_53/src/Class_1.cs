/*
 * Contrasts a local counter, recreated at zero on each Method_1 call, with the field num, which
 * keeps its value between calls.
 */
using System;
namespace 예제5_3
{
    class Class_1
    {
        public int num = 0;

        public void Method_1()
        {
            int k = 0;
            k++;

            Console.WriteLine("Class_1의 Method_1()의 k은 : {0}", k);
        }

        public int Method_2()
        {
            Console.WriteLine("Class_1의 Method_2()의 num은 : {0}", num);

            num++;

            return num;
        }
    }
}
