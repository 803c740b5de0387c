/*
 * Builds one ManWomanRoles object and calls each explicitly implemented method through a reference
 * typed as its interface.
 */
using System;

namespace 예제6_8
{
    class MainClass
    {
        [STAThread]
        static void Main(string[] args)
        {
            ManWomanRoles roles = new ManWomanRoles();
            MAN man = roles;
            man.power();
            WOMAN woman = roles;
            woman.pretty();
        }
    }
}
