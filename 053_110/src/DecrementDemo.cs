/*
 * Contrasts postfix and prefix decrement by printing each expression's value and then the variable
 * itself.
 */
using System;

namespace 예제1_10
{
    class DecrementDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            int k = 5;
            int j = 10;

            Console.WriteLine("k의 처음 값은 : {0}", k);
            Console.WriteLine("j의 처음 값은 : {0}", j);

            Console.WriteLine("\n");

           //후위 감소 연산 적용
            Console.WriteLine("k--의 값은 : {0}", k--);
            // Shows 4 here, after the line above printed 5.
            Console.WriteLine("현재 k의 값은 : {0}", k);

            Console.WriteLine("\n");

            //전위 감소 연산 적용
            Console.WriteLine("--j의 값은 : {0}", --j);
            // Shows 9, the same value that --j printed.
            Console.WriteLine("현재 j의 값은 : {0}", j);
        }

    }

}
