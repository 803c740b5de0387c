using System;   // 설치된 Class Library

namespace 예제2_2
{
    class Class_1                 // 설계된 Class Library
    {
        public void Method_1()
        {
            // k is a new local on every call, so each call prints 1.
            int k = 0;             // 정수형으로 변수 k에 0을 초깃값으로 한다.
            k++;                   // k 변수에 1을 더하고 k = k + 1로 쓴다.
            Console.WriteLine("Class_1의 Method_1()의 k은 : {0}", k);
                                   // k의 값을 화면에 출력한다
        }
        int num = 0;               // 인스턴스 변수
        /// <summary>
        /// Prints num before adding one and returns the new value, so the first call prints 0 and
        /// returns 1.
        /// </summary>
        int Method_2()
        {
            Console.WriteLine("Class_1의 Method_2()의 num은 : {0}", num);
            num++;
            return num;
        }
    } //class Class_1
}
