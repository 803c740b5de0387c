/*
 * Base class with a virtual print that subclasses can override.
 */
using System;

namespace 예제3_5
{
    class BasePrinter
    {
        public virtual void print() => Console.WriteLine("virtual  print 함수입니다.");
        
    }
}
