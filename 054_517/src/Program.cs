/*
 * Prints method signatures to the console; Main calls the static Func1 through its class name, so
 * no instance is needed.
 */
using System;
namespace 예제5_17
{
	class StaticSignaturePrinter
	{
		public static void Func1() 
			=> Console.WriteLine("public static void Func1()");
	}
	class Program
	{
		public static void Main()
		{
			StaticSignaturePrinter.Func1();
		}
	}
	class InstanceSignaturePrinter
	{
		public void Func2()
		{
			Console.WriteLine("public void Func2()");
			// Instance code reaches a static method by its class name, without creating an object.
			StaticSignaturePrinter.Func1();
		}
	}
}
