/*
 * Prints four language names from a string array to the console, each with its zero-based
 * position.
 */
namespace 예제1_21 {
	using System;

	class LanguageListPrinter {

		[STAThread]
		static void Main(string[] args) {
			int i = 0;
			string[] languages;
			string[] names = new string[4];
			names[0] = "C#";
			names[1] = "VB.NET";
			names[2] = "ASP.NET";
			names[3] = "VC++.NET";
			// Both variables now reference the same array.
			languages = names;
			foreach (string s in languages) {
				Console.WriteLine("{0}번째 요소 {1}", i++, s);
			}
		}
	}
}
