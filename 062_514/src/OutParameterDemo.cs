/*
 * Creates an OutValueSource, has out_method fill two unassigned locals through out parameters,
 * then prints both.
 */
using System;

namespace 예제5_14
{
    class OutParameterDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            OutValueSource c1=new OutValueSource();
            string sa;
            int    a;
            // Both locals count as assigned after this call.
            c1.out_method(out sa,out a);
            Console.WriteLine("out int a의 값은 : {0}" , a);
            Console.WriteLine("out string s의 값은 : {0}", sa);

        }
    }    
}
