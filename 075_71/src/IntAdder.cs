/*
 * Prints the sum of 10 and 20, which is 30, by calling a static method through a delegate.
 */
using System;

namespace 예제_7_1
{
	class IntAdder
	{
		public delegate void  Add(int x, int y);
		public  static void Int_Add(int x, int y)
		{
			int a= x+y;
			Console.WriteLine("Int형 자료의 합은 {0}",a);
		}
		[STAThread]
		static void Main(string[] args)
		{
			Add add= new Add(Int_Add);
			add(10,20);
		}
	}
}
