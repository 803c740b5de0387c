/*
 * Shows that copying a class reference makes two variables share one object.
 */
using System;

namespace 예제5_10
{
    class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            ValueHolder instance1 = new ValueHolder();
            // Copies only the reference, so after the write of 10 through instance2, both lines
            // print 10.
            ValueHolder instance2 = instance1;

            Console.WriteLine("instance1.k의 값은 {0}", instance1.Value);
            instance2.Value = 10;
            Console.WriteLine("instance1.k의 값은 {0}", instance1.Value);
            Console.WriteLine("instance2.k의 값은 {0}", instance2.Value);
        }
    }
}
