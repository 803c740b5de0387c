/*
 * One Performer implements both interfaces explicitly, so Main can call each method only through a
 * variable typed as that interface.
 */
using System;

namespace 예제3_8 {
    internal interface MAN {
        void power();
    }

    internal interface WOMAN {
        void pretty();
    }

    class Performer : MAN, WOMAN {
        void MAN.power() => Console.WriteLine("힘센 남자!");
        void WOMAN.pretty() => Console.WriteLine("귀여운 여자 !");
    }

    class MainClass {
        [STAThread]
        static void Main(string[] args) {
            Performer obj = new Performer();

            // Explicit members are hidden on Performer itself, so obj.power() would not compile.
            MAN man = obj;
            man.power();

            WOMAN woman = obj;
            woman.pretty();
        }
    }
}
