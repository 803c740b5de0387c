/*
 * Compares two identical string literals by value and prints a message when they are equal.
 */
namespace 예제6_14
{
    using System;
    
    
    internal class StringEqualityDemo
    {
        
        [System.STAThreadAttribute()]
        private static void Main(string[] args)
        {
            string a = "Hello C#";
            string b = "Hello C#";
            // For strings, == compares contents rather than references, so this branch runs.
            if (a == b)
            {
                System.Console.WriteLine("같다.");
            }
        }
    }
}
