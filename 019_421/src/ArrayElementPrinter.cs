/*
 * Prints four strings to the console, each with its zero-based position.
 */
using System;

namespace 예제4_21
{
    class ArrayElementPrinter
    {
        [STAThread]
        static void Main(string[] args)
        {
            int i=0;

            string[] str = new string[4] { "C#", "VB.NET", "ASP.NET", "VC++.NET" };
            // The post-increment makes the first element print as 0, then 1, 2 and 3.
            foreach(string s in str)
                Console.WriteLine("{0}번째 요소 {1}", i++, s);
        }
    }
}
