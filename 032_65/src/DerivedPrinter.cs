/*
 * Demonstrates method hiding: both classes declare a non-virtual print, so the variable's declared
 * type picks which one runs.
 */
using System;

namespace  예제6_5
{
    class BasePrinter
    {
        public void print()
        {
            Console.WriteLine("virtual  print 함수입니다.");
        }
    }
    class DerivedPrinter :BasePrinter
    {
        public void print()
        {
            Console.WriteLine("override  print 함수입니다.");
        }
        [STAThread]
        static void Main(string[] args)
        {
            DerivedPrinter a=new DerivedPrinter(); 
            a.print();

            BasePrinter b=new BasePrinter(); 
            b.print();

            // Declared as BasePrinter, so this prints the base message even though the object is a
            // DerivedPrinter.
            BasePrinter c=new DerivedPrinter();  
            c.print();
        }
    }
}
