/*
 * Builds an object holding k and name, from fixed defaults or from arguments, and prints the
 * values each constructor stored.
 */
using System;

namespace 예제2_8
{
    class ConstructorDemo
    {
        private int k;
        private string name;

        public ConstructorDemo()
        {
            this.k = 5;
            this.name = "홍길동";
            System.Console.WriteLine("생성자 호출 k :{0}, name : {1}", k, name);
        }

        public ConstructorDemo(int k, string name)
        {
            this.k = k;
            this.name = name;
            // Prints the parameters, which equal the fields just assigned.
            System.Console.WriteLine("인자 생성자 호출 k :{0},name : {1}", k, name);
            }
        }
}
