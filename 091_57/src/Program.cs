/*
 * Main only constructs a Person; its constructor prints the initial values.
 */
using System;

namespace 예제5_7 {
    class Program {
        [STAThread]
        static void Main(string[] args) {

            Person person = new Person();
        }
    }
}
