/*
 * Entry point creates a Class_1 and calls Method_1, which prints k as 1.
 */
using System;

namespace 예제2_2
{
   
    class Class_2
    {
         [STAThread]
         static void Main(string[] args)
         {
            Class_1 ob=new Class_1();
            ob.Method_1();

         }
    }// class Class_2
}
