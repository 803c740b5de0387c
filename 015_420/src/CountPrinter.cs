/*
 * Prints ten numbered count lines to the console.
 */
using System;

namespace 예제4_20
{
    class CountPrinter
    {
        [STAThread]
        static void Main(string[] args)
        {
            // Runs ten times, with count going 0 through 9.
            for (int count = 0; count < 10; count++)
                Console.WriteLine("Count는 {0}", count);
        }
    }
}
