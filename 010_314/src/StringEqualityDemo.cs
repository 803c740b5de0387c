/*
 * Prints a message when two identical string literals compare equal.
 */
using System;

namespace 예제3_14
{
    class StringEqualityDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            string first = "Hello C#";
            string second = "Hello C#";
            // For strings, == compares characters, not references.
            if (first == second) Console.WriteLine("같다.");

        }
    }
}
