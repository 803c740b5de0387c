/*
 * Shows that assigning one int to another copies the value.
 */
using System;

namespace 예제2_11
{
    class IntegerDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            int a = 5;
            Console.WriteLine("int k의 값은 {0}", a);

            int b = a;

            b = 10;

            // Prints 5, because changing b to 10 left a untouched.
            Console.WriteLine("int k의 값은 {0}", a);
            Console.WriteLine("int j의 값은 {0}", b);


        }
 
    }
}
