using System;

namespace 예제4_4
{
	/// <summary>
	/// Prints 100 in hexadecimal, decimal and currency formats.
	/// </summary>
	class NumberFormatDemo
	{
		/// <summary>
		/// 해당 응용 프로그램의 주 진입점입니다.
		/// </summary>
		[STAThread]
		static void Main(string[] args)
		{
			// X gives uppercase hex, so 100 prints as 64.
			Console.WriteLine("숫자 100의 16진수형은 {0:X} 입니다.", 100);
			Console.WriteLine("숫자 100의 10진수형은 {0:D} 입니다.", 100);
			// C uses the current culture's currency symbol and decimal places.
			Console.WriteLine("숫자 100의 화폐단위형은 {0:C} 입니다.", 100);
		}
	}
}
