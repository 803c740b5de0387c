/*
 * Reads a name from the console and, only when it is not empty, an address, then prints a message
 * that depends on which of the two were entered.
 */
using System;

namespace 예제1_14
{
    class NameAddressGreeter
    {
        /// <summary>
        /// 해당 응용 프로그램의 주 진입점입니다.
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            Console.Write("이름을 입력해주세요:");
            string name = Console.ReadLine();

            // Only an exactly empty line counts as missing; a name of spaces passes this check.
            if(name != "")
            {
                Console.Write("주소를 입력해주세요:");
                string adress = Console.ReadLine();

                if(adress != "")
                    Console.WriteLine("이름은 {0}이고요 주소는 {1} 입니다 ~",name,adress);
                else
                    Console.WriteLine("이름은 {0} 인데, 주소를 입력하지 않았군요~",name);
            }
            else
                Console.WriteLine("이름을 입력해주세요");
        }
    }
}
