/*
 * Forces an integer divide-by-zero at runtime, catches the exception, and prints a message plus
 * its details.
 */
using System;

namespace 예제_7_6
{
    class DivideByZeroDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            try
            {
                // A variable is used because dividing by a constant zero is a compile error rather
                // than a runtime exception.
                int divisor = 0;
                int result = 5 / divisor;
            } 
            catch (Exception e)
            {
                Console.WriteLine("예외 발생");
                Console.WriteLine(e.ToString());
            }
             
        }
    }
}
