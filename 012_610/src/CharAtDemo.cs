/*
 * Prints one character of a string chosen by zero-based index.
 */
using System;

namespace 예제6_10 {
    class CharAtDemo {
        [STAThread]
        static void Main(string[] args) {
            string s = "Hello C#";
            // Index 6 is 'C', after "Hello" and a space.
            Console.WriteLine(s[6]);
        }
    }
}
