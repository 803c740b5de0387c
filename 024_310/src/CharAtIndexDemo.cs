/*
 * Prints one character of a string, picked by its index.
 */
using System;

namespace 예제3_10
{
    class CharAtIndexDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            string str = "Hello C#";
            // Indexes start at zero, so index 6 skips "Hello" and the space.
            Console.WriteLine(str[6]);


        } // 출력 결과는 C입니다.
    }

    
}
