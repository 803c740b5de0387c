/*
 * Constructing a Person assigns fixed k and name values and prints them.
 */
using System;

namespace 예제5_7 {
    class Person {
        int k;
        String name;

        public Person() {
            k = 5;
            name = "홍길동";
            Console.WriteLine("생성자 호출 k :{0}, name : {1}", k, name);

        }

    }
}
