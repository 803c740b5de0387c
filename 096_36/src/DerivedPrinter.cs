/*
 * Demonstrates virtual dispatch: a base-typed variable runs the derived print override.
 */
using System;

namespace 예제3_6
{
	class BasePrinter
	{
		public virtual void print() { Console.WriteLine("virtual  print 함수입니다."); }
	}
	class DerivedPrinter : BasePrinter
	{
		public override void print() { Console.WriteLine("override  print 함수입니다."); }
		public static void Main()
		{
			BasePrinter printer = new DerivedPrinter();
			// Prints the override message, because the call uses the object's runtime type.
			printer.print();
		}
	}
}
