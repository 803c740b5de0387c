/*
 * Prints a name picked by a string switch; the input is fixed at "C#", so only the first case runs
 * and the output is C#.
 */
using System;

namespace 예제1_17
{
    class LanguageChecker
    {
        [STAThread]
        static void Main(string[] args)
        {
            string str = "C#";

            switch (str)
            {
                case "C#":
                    Console.WriteLine("C#");
                    break;

                case "VB.NET":
                    Console.WriteLine("VB.NET");
                    break;

                case "ASP.NET":
                    Console.WriteLine("ASP.NET");
                    break;

                // Any other string, null included, falls here and prints VS.NET.
                default:
                    Console.WriteLine("VS.NET");
                    break;
            }

        }
    }
}
