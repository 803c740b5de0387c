/*
 * Prints three Korean phrases to the console, then exits.
 */
using System;

namespace 예제1_2
{
	class KoreanGreetingProgram
	{
		[STAThread]
		static void Main(string[] args)
		{
			Console.Write("안녕하세요");
			// The prior Write added no newline, so both phrases share one line.
			Console.WriteLine("C#은 재미있어");
			Console.Write("다 같이 공부해요");
		}
	}
}
