/*
 * Shows that string Insert returns a new string, leaving the original unchanged.
 */
using System;

namespace 예제3_11
{
	class StringInsertDemo
	{
		[STAThread]
		static void Main(string[] args)
		{
			string text = "Hello C#";
			// Index 5 follows "Hello", so this prints "Hello Visual C#".
			Console.WriteLine (text.Insert(5," Visual"));
			Console.WriteLine (text);
		}
	}
}
