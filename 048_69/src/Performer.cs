/*
 * Performer implements two single-method interfaces, and each of its methods writes one fixed line
 * to the console.
 */
using System;

namespace 예제6_9
{
    interface IStrongMan
    {
        void power();
    }

    interface WOMAN
    {
        void pretty();
    }

    class Performer : IStrongMan, WOMAN
    {
        public void power() => Console.WriteLine("힘센 남자!");
        public void pretty() => Console.WriteLine("귀여운 여자 !");
    }
}
