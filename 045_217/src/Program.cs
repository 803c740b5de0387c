/*
 * Main prints one line by calling a static method through its class name, which an instance method
 * also calls without needing an object.
 */
using System;

namespace 예제2_17
{
	class StaticSignatureDemo
	{
		public static void Func1() => Console.WriteLine("public static void Func1()");
	}

	class Program
	{
		public static void Main() => StaticSignatureDemo.Func1();
	}

	class InstanceSignatureDemo
	{
		public void Func2()
		{
			Console.WriteLine("public void Func2()");
			StaticSignatureDemo.Func1();
		}
	}
}
