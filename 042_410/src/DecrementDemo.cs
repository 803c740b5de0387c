using System;

namespace 예제4_10
{
    /// <summary>
    /// Prints k=5 and j=10, then k-- shows 5 (value read before decrement) and --j shows 9
    /// (decrement happens first); both variables end one lower, k=4 and j=9.
    /// </summary>
    class DecrementDemo
    {
        // main 함수를 실행한 스레드가 STAThread라는 것을 의미한다.
        [STAThread]
        //main 함수 시작
        static void Main(string[] args)
        {
            //k는 5로 초기화
            int k = 5;

            //j는 10으로 초기화
            int j = 10;

            //k의 처음 값을 화면 출력
            Console.WriteLine("k의 처음 값은 : {0}", k);

            //j의 처음 값을 화면 출력
            Console.WriteLine("j의 처음 값은 : {0}", j);

            //화면 출력
            Console.WriteLine("\n");

            //k--는 후위 감소이므로 현재 k의 값이 출력된 후에 k가 1 감소한다.
            Console.WriteLine("k--의 값은 : {0}", k--);

            //값이 감소된것을 확인할 수 있다.
            Console.WriteLine("현재 k의 값은 : {0}", k);

            //화면 출력
            Console.WriteLine("\n");

            //--j는 전위 감소이므로 j가 먼저 1 감소한 후 그 값이 출력된다.
            Console.WriteLine("--j의 값은 : {0}", --j);

            //값이 감소된것을 확인할 수 있다.
            Console.WriteLine("현재 j의 값은 : {0}", j);
        }
    }
}
