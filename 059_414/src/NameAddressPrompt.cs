/*
 * Asks for a name and, only if one was given, an address, then prints a console message matching
 * which inputs were entered.
 */
using System;

namespace 예제4_14 {
    class NameAddressPrompt {
        [STAThread]
        static void Main(string[] args) {
            Console.Write("이름을 입력해주세요:");
            string name = Console.ReadLine();
            // Only an empty line counts as missing; a line of spaces still passes.
            if (name != "") {
                Console.Write("주소를 입력해주세요:");
                string addr = Console.ReadLine();
                if (addr != "")
                    Console.WriteLine("이름은 {0}이고요 주소는 {1} 입니다 ~", name, addr);
                else
                    Console.WriteLine("이름은 {0} 인데, 주소를 입력하지 않았군요~", name);
            } else
                Console.WriteLine("이름을 입력해주세요");
        }
    }
}
