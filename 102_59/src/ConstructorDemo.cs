/*
 * Shows constructor overloading: Main creates four PersonInfo objects, and the compiler picks each
 * constructor by the number and types of its arguments. Each constructor sets some fields and
 * prints them to the console.
 */
using System;

namespace 예제5_9
{
    class PersonInfo
    {
        int k;
        String name;

        public PersonInfo()
        {
            k = 5;
            name = "홍길동";
            Console.WriteLine("생성자 호출 k :{0}, name : {1}", k, name);
        }

        public PersonInfo(int k)
        {
            // The parameter shadows the field, so this.k is needed to assign the field; name stays
            // null.
            this.k = k;
            Console.WriteLine("int k 생성자 호출 k :{0}", k);
        }

        public PersonInfo(String name)
        {
            // k is not set here, so it keeps its default of 0.
            this.name = name;
            Console.WriteLine("string name 생성자 호출 name : {0}", name);

        }

        public PersonInfo(int k, String name)
        {
            this.k = k;
            this.name = name;
            Console.WriteLine("인자 생성자 호출 k :{0}, name : {1}", k, name);
        }

    }
    class ConstructorDemo
    {
        [STAThread]
        static void Main(string[] args)
        {
            PersonInfo defaultPerson = new PersonInfo();
            PersonInfo numberPerson = new PersonInfo(10);
            PersonInfo namePerson = new PersonInfo("심청이");
            // An int and a string select the two-argument overload.
            PersonInfo fullPerson = new PersonInfo(1, "홍가");

        }
    }
}
