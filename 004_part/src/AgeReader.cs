/*
 * Reads an age from the console and prints it back.
 */
using System;

class AgeReader
{
    [STAThread]
    static void Main(string[] args)
    {
        int age = 0;

        Console.Write("당신의 나이를 입력하세요:");
        // Input that is not an integer, or empty input, leaves age at 0.
        int.TryParse(Console.ReadLine(), out age);
        Console.WriteLine("당신의 나이는 {0}세 입니다.", age);
    }
}
