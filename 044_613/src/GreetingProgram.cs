/*
 * Appends a second phrase to a greeting string, then prints the result twice.
 */
namespace 예제6_13 {
	using System;

	class GreetingProgram {

		[STAThread]
		static void Main(string[] args) {
			string greeting = "Hello C#";
			greeting += " Visual Studio.NET";

			Console.WriteLine(greeting);
			Console.WriteLine(greeting);
		}
	}
}
