/*
 * Prints a string with text inserted, then shows the original is unchanged.
 */
using System;

namespace 예제6_11
{
    class HelloStringInsertDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            string str = "Hello C#";
            // Index 5 follows "Hello", so this prints "Hello Visual C#".
            Console.WriteLine(str.Insert(5, " Visual"));
            Console.WriteLine(str);
        }
    }
}
