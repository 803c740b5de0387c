using System;

namespace 예제3_4 {
    /// <summary>
    /// Three SUM overloads differ only by parameter types, so the compiler picks one from the
    /// argument types at each call; return type alone could not tell them apart.
    /// </summary>
    class Calculator {
        public int SUM(int a1, int a2) { // 함수 정의1: a1, a2는 함수의 매개변수
            int a = a1 + a2;
            return a;
        }

        /// <summary>
        /// Private still works here because Main is inside Calculator.
        /// </summary>
        private string SUM(string s1, string s2) { // 함수 정의2: 파라미터 타입이 다름
            string a = s1 + s2;
            return a;
        }

        public void SUM(float f1, float f2) {
            float a = f1 + f2;
            Console.WriteLine("③번 함수의 결과는 {0}", a);
        }

        [STAThread]
        static void Main(string[] args) {
            Calculator p = new Calculator();
            int result1 = p.SUM(10, 20);         // 함수 호출1: 10, 20은 함수로 전달되는 인수
            string result2 = p.SUM("이름은 ", "홍길동입니다."); // 함수 호출2: 타입이 다름
            // Runs before the two WriteLine calls below, so result ③ prints first.
            p.SUM(3.14f, 0.38f);                 // 리턴 값이 없기 때문에 대입 불가
            Console.WriteLine("①번 함수의 결과는 {0}", result1);
            Console.WriteLine("②번 함수의 결과는 {0}", result2);
        }
    }
}
