/*
 * Creates one Performer and calls its two interface methods in order, printing two console lines.
 */
using System;

namespace 예제6_9
{
    class MainClass
    {
        [STAThread]
        static void Main(string[] args)
        {
            Performer performer = new Performer();
            performer.power();
            performer.pretty();
        }
    }
}
