/*
 * Implements both interfaces explicitly, so power and pretty can only be called through MAN or
 * WOMAN references.
 */
using System;

namespace 예제6_8
{
    class ManWomanRoles:MAN,WOMAN
    {
        void MAN.power()
        {
            Console.WriteLine("힘센 남자!");
        }
        void WOMAN.pretty()
        {
            Console.WriteLine("귀여운 여자 !");
        }
    }
}
