/*
 * Demonstrates ref parameters: a method increments two integers owned by the caller, in place.
 */
using System;
namespace 예제5_12
{
class Incrementer
{
    public void ref_method(ref int a, ref int b)
    {
       a = a + 1;
       b = b + 1;
    }
}
class ReferenceDemo
{ 
    [STAThread]
    static void Main(string[] args)
    { 
       Incrementer Cs_ref = new Incrementer();
       int a = 10;
       int b = 20;
       Console.WriteLine("int a의 값은 : {0}",a);
       Console.WriteLine("int b의 값은 : {0}",b);
       // Because both are passed by ref, a and b print as 11 and 21 afterwards, not 10 and 20.
       Cs_ref.ref_method(ref a, ref b);
       Console.WriteLine("ref int a의 값은 : {0}",a);
       Console.WriteLine("ref int b의 값은 : {0}",b);
    }
}
}
