/*
 * Prints a message naming a fixed integer's value when it is 3 to 6, otherwise a fallback message.
 */
using System;

namespace 예제4_13
{
	class NumberChecker
	{
		[STAThread]
		static void Main(string[] args)
		{
			int number =5;
			// Only the first matching branch runs; with number at 5, the third line prints.
			if(number == 3) Console.WriteLine("k는 3입니다.");
			else if(number == 4) Console.WriteLine("k는 4입니다.");
			else if(number == 5) Console.WriteLine("k는 5입니다.");
			else if(number == 6) Console.WriteLine("k는 6입니다.");
			else Console.WriteLine("모두 거짓입니다. 해당사항 없음!");

		}
	}
}
