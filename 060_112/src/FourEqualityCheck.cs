/*
 * Sets a local value to 4, compares it with 4 and prints one message.
 */
using System;

namespace 예제1_12
{
    class FourEqualityCheck
    {
        [STAThread]
        static void Main(string[] args)
        {
            int a = 4;
            // The value is fixed at 4, so only the first message is ever printed.
            if (a == 4)
                Console.WriteLine("k의 값은 4입니다.");
            else
                Console.WriteLine("k의 값은 4가 아닙니다.");
        }
    }
}
