/*
 * Demonstrates constructor overloading: Main creates one Greeter through the parameterless
 * constructor, which stores fixed defaults, and one through the two-argument constructor; each
 * constructor prints the values it stored.
 */
using System;

namespace 예제5_8
{
    class Greeter
    {
        private int k;
        private string name;

        public Greeter()
        {
            k = 5;
            name = "홍길동";
            Console.WriteLine("생성자 호출 k :{0}, name : {1}", k, name);
        }
        public Greeter(int k, string name)
        {
            // The parameters shadow the fields, so "this." is required; without it the parameters
            // would be assigned to themselves and the fields would stay 0 and null.
            this.k = k;
            this.name = name;
            Console.WriteLine("인자 생성자 호출 k :{0},name : {1}", k, name);
        }
    }

    class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            Greeter a = new Greeter();
            Greeter b = new Greeter(1, "홍가");
        }
    }
}
