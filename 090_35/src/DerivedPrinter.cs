/*
 * Overrides print and, in Main, calls it on a derived, a base and an upcast object to show virtual
 * dispatch.
 */
using System;

namespace 예제3_5
{
    class DerivedPrinter : BasePrinter
    {
        public override void print() => Console.WriteLine("override  print 함수입니다.");
        [STAThread]
        static void Main(string[] args)
        {
            DerivedPrinter derivedPrinter = new DerivedPrinter();
            derivedPrinter.print();

            BasePrinter basePrinter = new BasePrinter();
            basePrinter.print();

            BasePrinter upcastPrinter = new DerivedPrinter();
            // Prints the override message, because the object's runtime type is DerivedPrinter.
            upcastPrinter.print();

        }
    }
}
