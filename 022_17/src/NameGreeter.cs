using System;

namespace 예제1_7
{
	class NameGreeter
	{
		/// <summary>
		/// 해당 응용 프로그램의 주 진입점입니다.
		/// </summary>
		[STAThread]
		static void Main(string[] args)
		{
            Console.Write("당신의 이름을 입력하세요:");
            // ReadLine returns null at end of input; WriteLine prints null as empty.
            string myname= Console.ReadLine();
            Console.WriteLine("당신의 이름은 {0}입니다.",myname);
		}
	}
}
