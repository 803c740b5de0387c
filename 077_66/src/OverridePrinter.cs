/*
 * Demonstrates virtual dispatch by calling print through a base-class reference to a derived
 * printer.
 */
using System;

namespace 예제6_6
{
    class Printer
    {
        public virtual void print() => Console.WriteLine("virtual  print 함수입니다.");
    }
    class OverridePrinter : Printer
    {        
        public override void print() => Console.WriteLine("override  print 함수입니다.");

        public static void Main()
        {
            Printer printer = new OverridePrinter();
            // The call is resolved by runtime type, so the override message prints, not the base
            // one.
            printer.print();
        }
    }
}
