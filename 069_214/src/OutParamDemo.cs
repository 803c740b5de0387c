using System;

namespace 예제2_14
{
    class OutParamSource
    {
       /// <summary>
       /// Every out parameter must be assigned before the method returns; the compiler rejects any
       /// path that leaves s or a unset.
       /// </summary>
       public void out_method(out string s, out int a)
       {
          s = "홍길동 입니다.";
          a = 10;
       }
    }
    class OutParamDemo
    {
         [STAThread]
         static void Main(string[] args)
         {
            OutParamSource tclass = new OutParamSource();

            // No initial value is needed because passing them as out guarantees out_method assigns
            // both before they are read.
            string a;
            int b;
            tclass.out_method(out a,out b);

            // The arguments are swapped on purpose: b holds the int and a holds the string,
            // matching the labels.
            Console.WriteLine("out int a의 값은 : {0}",b);
            Console.WriteLine("out string s의 값은 : {0}",a);
         }
    }
}
