/*
 * Prints the numbers 0 through 9 to the console, one line each.
 */
using System;

namespace 예제1_20
{
    class CountPrinter
    {
        [STAThread]
        static void Main(string[] args)
        {
            for(int count=0; count<10; count++) Console.WriteLine("Count는 {0}",count);
        }
    }
}
