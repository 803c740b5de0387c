/*
 * Prints an int and a string, passes both by ref to ref_method, and prints them again.
 */
using System;

namespace 예제2_13
{
	class RefDemo
	{
		[STAThread]
		static void Main(string[] args)
		{
			RefModifier Test = new RefModifier();
			int num = 10;
			string str = "홍길동";
			Console.WriteLine("int a의 값은 : {0}",num);
			Console.WriteLine("string s의 값은 : {0}",str);

			Console.WriteLine("\n");

			// Afterwards num holds 11, not 10.
			Test.ref_method(ref str, ref num);
			Console.WriteLine("ref int a의 값은 : {0}",num);
			Console.WriteLine("ref string s의 값은 : {0}",str);

		}
	}
}
