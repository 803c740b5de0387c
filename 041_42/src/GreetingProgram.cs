using System;

namespace 예제4_2
{
    class GreetingProgram
    {
        /// <summary>
        /// 해당 응용 프로그램의 주 진입점입니다.
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            Console.Write("안녕하세요");     //표준 출력에서 문자열은 화면에 표시한다.
            // Write adds no line break, so this text continues on the same line.
            Console.WriteLine("C#은 재미있어"); //WriteLine은 다음 줄에 출력하는 차이가 있다.
            // Starts a new line because WriteLine ended the previous one.
            Console.Write("다 같이 공부해요");
        }
    }
}
