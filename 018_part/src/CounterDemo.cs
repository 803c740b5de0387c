/*
 * Constructs three objects to contrast a per-instance counter with a static one they all share.
 */
using System ;

class CounterDemo
{
	public int values = 0 ;
	static int k = 0 ;

	public CounterDemo()
	{
		// Each object prints values 1, while k prints 1, 2, then 3.
		values++ ; k++ ;
		System.Console.WriteLine("public int values = {0}",values) ;
		System.Console.WriteLine("public static int k = {0}",k) ;
		System.Console.WriteLine("\n") ;
	}
	[STAThread]
	static void Main(string[] args)
	{
		CounterDemo obj1 = new CounterDemo() ;
		CounterDemo obj2 = new CounterDemo() ;
		CounterDemo obj3 = new CounterDemo() ;
	}
}
