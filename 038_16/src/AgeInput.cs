using System;

namespace 예제1_6
{
	/// <summary>
	/// AgeInput에 대한 요약 설명입니다.
	/// </summary>
	class AgeInput
	{
		/// <summary>
		/// 해당 응용 프로그램의 주 진입점입니다.
		/// </summary>
		[STAThread]
		static void Main(string[] args)
		{
			// a and b are the same array after assignment, so writes through a change b too.
			char[] a;
			char[] b = new char[2];
			
			b[0] = ' ';
			b[1] = ' ';
			a = b;
			
			Console.Write("당신의 나이를 입력하세요:");
			a[0] = (char)Console.Read();
			a[1] = (char)Console.Read();
			Console.WriteLine("당신의 나이는 {0}{1}세 입니다.",a[0],a[1]);
			
		}
	}
}
