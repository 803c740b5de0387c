/*
 * Prints one label picked by a string switch; because the switched value is fixed as "C#", each
 * run prints C#.
 */
using System;

namespace 예제4_17
{
    class LanguageGreeter
    {
        [STAThread]
        static void Main(string[] args)
        {
            string cat = "C#";
            switch (cat)
            {
                case "VB.NET":
                    Console.WriteLine("VB.NET");
                    break;
                case "C#":
                    Console.WriteLine("C#");
                    break;
                case "ASP.NET":
                    Console.WriteLine("ASP.NET");
                    break;
                // Any value other than the three case strings, null included, prints VS.NET.
                default:
                    Console.WriteLine("VS.NET");
                    break;
            }
        }
    }
}
