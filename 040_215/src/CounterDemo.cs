/*
 * Main builds three objects; each constructor bumps an instance field and a static one, so values
 * prints 1 every time while k prints 1, 2, 3.
 */
using System;

namespace 예제2_15
{
    class CounterDemo
    {
        /// <summary>
        /// Shared across instances, so increments accumulate.
        /// </summary>
        private static int k = 0;  
        public int values = 0;

        public CounterDemo()
        {
            values++;
			k++;
            Console.WriteLine("public int values = {0}", values);
            Console.WriteLine("public static int k = {0}", k);
            Console.WriteLine("\n");
        }

        [STAThread]
        static void Main(string[] args)
        {
            CounterDemo c1 = new CounterDemo();
            CounterDemo c2 = new CounterDemo();
            CounterDemo c3 = new CounterDemo();
        }
    }
}
