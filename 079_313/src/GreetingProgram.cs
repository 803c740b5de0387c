/*
 * Builds one greeting by appending text to a string, then prints it twice.
 */
using System;

namespace 예제3_13
{
	class GreetingProgram
	{
		[STAThread]
		static void Main(string[] args)
		{
			string message = "Hello C#";
			message += " Visual Studio.NET";
			Console.WriteLine(message);
			Console.WriteLine(message);
		}
	}
}
