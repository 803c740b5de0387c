using System;

namespace 예제6_4
{
	/// <summary>
	/// Three SUM overloads differ only in parameter types; the compiler picks one from the argument
	/// types, and return type plays no part, so a fourth SUM(int, int) returning another type would
	/// not compile.
	/// </summary>
	class Calculator
	{
        // 함수의 선언 및 정의
        // 정수 타입의 SUM()을 선언하고 정의
        public int SUM(int a1, int a2)          // ①번 함수
        {
            int a;

            a = a1 + a2;

            return a;
        }

        // 문자열 타입의 SUM 선언 및 정의
        private string SUM(string s1, string s2) // ②번 함수
        {
            string a;

            a = s1 + s2;

            return a;
        }

        // void 타입이며 실수 변수가 2개인 SUM 선언 및 정의
        public void SUM(float f1, float f2) // ③번 함수
        {
            float a;

            a = f1 + f2;

            Console.WriteLine("③번 함수의 결과는 {0}", a);
        }
		
		[STAThread]
		static void Main(string[] args)
		{
			
            Calculator S = new Calculator();

            // 3개의 함수 호출
            int i = S.SUM(10, 20);          // ①번 함수 호출
            // The private string overload is reachable here only because Main is inside
            // Calculator.
            string a = S.SUM("이름은 ", "홍길동입니다."); // ②번 함수 호출
            // The f suffixes make these float literals; without them they are double, and no
            // SUM(double, double) overload exists.
            S.SUM(3.14f, 0.38f);            // ③번 함수 호출

            Console.WriteLine("①번 함수의 결과는 {0}", i);
            Console.WriteLine("②번 함수의 결과는 {0}", a);
        }
	}
}
