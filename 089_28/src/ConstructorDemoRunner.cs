/*
 * Creates one object through each constructor, so the default message prints before the argument
 * one.
 */
using System;

namespace 예제2_8
{
    class ConstructorDemoRunner
    {
        [STAThread]
        static void Main(string[] args)
        {
            ConstructorDemo defaultDemo = new ConstructorDemo();
            ConstructorDemo customDemo = new ConstructorDemo(1, "홍가");
        }
    }
}
