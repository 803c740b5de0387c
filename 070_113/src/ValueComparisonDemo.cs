/*
 * Prints which of 3 through 6 a fixed integer equals, or a no-match message when none of the
 * chained checks hold.
 */
using System;

namespace  예제1_13
{
	class ValueComparisonDemo
	{
			
		[STAThread] 
		static void Main(string[] args)
		{
						
			// With 5, the first two checks fail and the third branch prints.
			int value = 5;

			if(value == 3)
				Console.WriteLine("k는 3입니다.");

			else if( value == 4)
				Console.WriteLine("k는 4입니다.");

			else if( value == 5)
				Console.WriteLine("k는 5입니다.");

			else if( value == 6)
				Console.WriteLine("k는 6입니다.");

			else
				Console.WriteLine("모두 거짓입니다. 해당사항 없음!");
		}
	}
}
