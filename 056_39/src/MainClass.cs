/*
 * One class implements two interfaces: Main builds a Person and calls both methods, each printing
 * one console line.
 */
using System;

namespace 예제3_9
{
    class MainClass
    {
        [STAThreadAttribute]
        static void Main(string[] args)
        {
            Person person = new Person();
            person.power();
            person.pretty();
        }
    }

    interface MAN
    {
        void power();
    }
    interface WOMAN
    {
        void pretty();
    }

    /// <summary>
    /// Public methods implement both interfaces implicitly, so a Person works as MAN or WOMAN.
    /// </summary>
    class Person : MAN, WOMAN
    {
        public void power() { Console.WriteLine("힘센 남자!"); }
        public void pretty() { Console.WriteLine("귀여운 여자 !"); }
    }
}
