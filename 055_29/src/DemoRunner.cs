/*
 * Shows constructor overloading: Main builds four ConstructorDemo objects, and the compiler picks
 * each constructor by its argument types. Each constructor sets fields and prints them, so the
 * console lines follow creation order.
 */
using System;

namespace 예제2_9
{
    class ConstructorDemo
    {
        private int k;
        private string name;

        public ConstructorDemo() // 기본생성자
        {
            this.k = 5;
            this.name = "홍길동";
            Console.WriteLine("생성자 호출 k :{0}, name : {1}", this.k, this.name);
        }

        /// <summary>
        /// Sets only k, so name keeps its field default of null.
        /// </summary>
        public ConstructorDemo(int k) // int k생성자
        {
            this.k = k;
            Console.WriteLine("int k 생성자 호출 k :{0}", this.k);
        }

        /// <summary>
        /// Leaves k at its int default of 0.
        /// </summary>
        public ConstructorDemo(string name) // string name생성자
        {
            this.name = name;
            Console.WriteLine("string name 생성자 호출 name : {0}", this.name);
        }

        public ConstructorDemo(int k, string name) // int k, string name 생성자
        {
            this.k = k;
            this.name = name;
            Console.WriteLine("인자 생성자 호출 k :{0}, name : {1}", this.k, this.name);
        }

    }
    class DemoRunner
    {
        [STAThread]
        static void Main(string[] args)
        {
            ConstructorDemo a = new ConstructorDemo();
            ConstructorDemo b = new ConstructorDemo(10);
            ConstructorDemo c = new ConstructorDemo("심청이");
            // Calls the (int, string) overload, which sets both fields.
            ConstructorDemo d = new ConstructorDemo(1, "홍가");
        }
    }
}
