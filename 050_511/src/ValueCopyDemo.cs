/*
 * Prints k before and after its copy j is reassigned; k stays 5 while j becomes 10.
 */
using System;

namespace 예제5_11
{
    class ValueCopyDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            int k = 5;
            Console.WriteLine("int k의 값은 {0}", k);
            int j = k;
            // Only j changes, because int assignment copied the value.
            j = 10;
            Console.WriteLine("int k의 값은 {0}", k);
            Console.WriteLine("int j의 값은 {0}", j);

        }
    }
}
