/*
 * Prints k before and during a post-increment to show which value is used.
 */
using System;

namespace 예제4_8
{
    class PostIncrementDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            int k = 5;
            Console.WriteLine("k의 처음 값은 : {0}", k);
            // Prints 5, the old value; k becomes 6 afterward.
            Console.WriteLine("k++의 값은 : {0}", k++);
        }
    }
}
