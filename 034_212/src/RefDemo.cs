/*
 * Demonstrates ref parameters: Main prints two locals, RefCounter increments both through
 * references, and the second printout shows the caller's variables changed.
 */
namespace 예제2_12
{
    class RefCounter
    {
        public void ref_method(ref int a, ref int b)
        {
            a = a + 1;
            b = b + 1;
        }
    }

    class RefDemo
    {
        [System.STAThread]
        static void Main(string[] args)
        {
            RefCounter c1 = new RefCounter();

            int a = 10;
            int b = 20;

            System.Console.WriteLine("int a의 값은 : {0}", a);
            System.Console.WriteLine("int b의 값은 : {0}", b);

            // Both variables change in place, so the next lines print 11 and 21.
            c1.ref_method(ref a, ref b);

            System.Console.WriteLine("ref int a의 값은 : {0}", a);
            System.Console.WriteLine("ref int b의 값은 : {0}", b);
        }
    }
}
