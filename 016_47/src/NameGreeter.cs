/*
 * Asks for a name on the console and echoes it back.
 */
using System;

namespace 예제4_7
{
	class NameGreeter
	{
		[STAThread]
		static void Main(string[] args)
		{
			Console.Write("당신의 이름을 입력하세요:");
			string strName = Console.ReadLine();
			// A null name at end of input prints as empty.
			Console.WriteLine("당신의 이름은 {0}입니다.", strName);

		}
	}
}
