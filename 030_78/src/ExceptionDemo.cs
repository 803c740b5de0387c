/*
 * Forces an integer division by zero so the specific handler runs, then the finally block prints
 * either way.
 */
using System;
namespace 예제_7_8 {
  class ExceptionDemo {
    [STAThread]
    static void Main(string[] args) {
      try {
        int divisor = 0;
        // Dividing by a non-constant zero throws at runtime, whereas a literal zero would fail to
        // compile.
        int quotient = 5 / divisor;
      } catch (DivideByZeroException) {
        Console.WriteLine("DivideByZeroException 예외 처리");
      } catch (Exception e) {
        Console.WriteLine(e);
      } finally {
        Console.WriteLine("언제나 실행");
      }
    }
  }
}
