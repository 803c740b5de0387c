/*
 * Prints a fixed surname and given name inside one Korean console sentence.
 */
using System;

namespace 예제4_3
{
    class NameGreeter
    {
        [STAThread]
        static void Main(string[] args)
        {
            string lname = "홍";
            string fname = "길동";
            // {0} receives lname and {1} receives fname, by argument order.
            Console.WriteLine("성은 {0}이고요 이름은 {1}입니다.", lname, fname);
        }
    }
}
