/*
 * Contrasts postfix and prefix increment by printing each expression's value and then the variable
 * itself.
 */
using System;

namespace 예제4_9 {
	class IncrementDemo {
		///<summary>
		///해당 응용 프로그램의 주 진입점입니다.
		///</summary>
		[ STAThread ]
		static void Main(string[] args) {
			int k = 5, j  = 10 ;
			System.Console.WriteLine("k의 처음 값은 : {0}", k) ;
			System.Console.WriteLine("j의 처음 값은 : {0}", j) ;
			System.Console.WriteLine("\n ") ;
			// Postfix yields 5, the old value, while k becomes 6.
			System.Console.WriteLine("k++의 값은 : {0}", k++) ;
			System.Console.WriteLine("현재 k의 값은 : {0}", k) ;
			System.Console.WriteLine("\n") ;
			// Prefix increments first, so this prints 11.
			System.Console.WriteLine("++j의 값은 : {0}", ++j) ;
			System.Console.WriteLine("현재 j의 값은 : {0}", j) ;
		}
	}
}
