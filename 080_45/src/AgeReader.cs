using System;

namespace 예제4_5
{
    /// <summary>
    /// AgeReader에 대한 요약 설명입니다.
    /// </summary>
    class AgeReader
    {
        /// <summary>
        /// 해당 응용 프로그램의 주 진입점입니다.
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            int a = 0;
             System.Console.Write("당신의 나이를 입력하세요:");
              // TryParse returns false on empty, non-numeric or overflowing input and leaves a as
              // 0, so 0 is printed.
              int.TryParse(System.Console.ReadLine(), out a);
              System.Console.WriteLine("당신의 나이는 {0}세 입니다.",a);
        }
    }
}
