/*
 * Shows a local variable resetting on each call versus an instance field that persists; Main
 * increments the field once and prints it twice.
 */
using System;
namespace 예제2_3
{
	class Class_1
	{
		public int num = 0;
		public void Method_1()
		{
			int k = 0;
			k = k + 1;
			Console.WriteLine("Class_1의 Method_1()의 k은 : {0}",k);
		}
		public int Method_2()
		{
			Console.WriteLine("Class_1의 Method_2()의 num은 : {0}",num);
			num = num + 1;
			return num;
		}
	}
	class Class_2
	{
		[STAThread]
		static void Main(string[] args)
		{
			Class_1 c1 = new Class_1();
			// Prints 0, then returns 1, so both lines below show 1.
			int num = c1.Method_2();
			Console.WriteLine("Class_1의 Method_2()에서 받아온 num의 값은 :{0}",num);
			Console.WriteLine("Class_1의 Method_2()에서 가져온 num의 값은 :{0}",c1.num);
		}
	}
}
