/*
 * Prints one of two console messages, depending on whether a fixed local value equals 4.
 */
using System;

namespace 예제4_12
{
    class FourValueChecker
    {
        [STAThread]
        static void Main(string[] args)
        {
            int a = 4;
            // Because a is set to 4 just above, the first message is always printed.
            if (a == 4)
                Console.WriteLine("k의 값은 4입니다.");
            else
                Console.WriteLine("k의 값은 4가 아닙니다.");
        }
    }
}
