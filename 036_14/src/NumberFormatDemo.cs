/*
 * Writes the number 100 to the console in hexadecimal, decimal and currency form.
 */
using System;

namespace 예제1_4
{
    class NumberFormatDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            Console.WriteLine("숫자 100의 16진수형은 {0:X} 입니다.", 100);
            Console.WriteLine("숫자 100의 10진수형은 {0:D} 입니다.", 100);
            // The currency symbol and decimal places come from the current culture.
            Console.WriteLine("숫자 100의 화폐단위형은 {0:C} 입니다.", 100);
        }
    }
}
