/*
 * Prints an int and a string, passes both by ref to ref_method, then prints them again to show
 * that the caller's own variables changed.
 */
using System;

namespace 예제5_13
{
    class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            RefParameterDemo ObjectA = new RefParameterDemo();
            int IntA = 10;
            string StringA = "홍길동";

            Console.WriteLine("int a의 값은 : {0}", IntA);
            Console.WriteLine("string s의 값은 : {0}", StringA);
            Console.WriteLine("\n");

            // After this call, IntA is 11 and StringA ends with the appended suffix.
            ObjectA.ref_method(ref StringA, ref IntA);

            Console.WriteLine("ref int a의 값은 : {0}", IntA);
            Console.WriteLine("ref string s의 값은 : {0}", StringA);
        }
    }
}
