using System;

namespace 예제1_19
{
    class WhileLoopDemo
    {
        /// <summary>
        /// do - while 문에서 while()안에 있는 조건이 false일 경우
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            int a = 1;  // 변수 할당
            int b = 0;	// 변수 할당

            // The body runs before the condition is checked, so one line prints though a is never
            // 0.
            do
            {
                // Pre-increment makes the first pass print 1, not 0.
                Console.WriteLine("{0}번째 while 루프를 돌고 있습니다.", ++b);
            } while (a==0);	// a의 값이 0이 아니므로 while문을 벗어남
        }
    }
}
