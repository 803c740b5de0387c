using System;

class AgeReader
{
    [STAThread]
    static void Main(string[] args)
    {
        int age = 0;

        Console.Write("당신의 나이를 입력하세요:");
        // Console.Read returns one character's code, not the parsed number; "25" yields 50.
        age = Console.Read();
        Console.WriteLine("당신의 나이는 {0}세 입니다.", age);
    }
}
