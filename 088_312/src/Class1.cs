/*
 * Prints a fixed string and its length, 8, to the console.
 */
using System;

namespace 예제3_12
{
    class Class1
    {
        [STAThread]
        static void Main(string[] args)
        {
            string str = "Hello C#";
            Console.WriteLine("{0}의 길이는 {1}", str, str.Length);
        }
    }
}
