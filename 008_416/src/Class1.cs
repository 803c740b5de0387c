/*
 * Reads one menu number from the console and prints the matching service confirmation, or a retry
 * message.
 */
using System;

namespace 예제4_16
{
	class Class1
	{
		[STAThread]
		static void Main(string[] args)
		{
			Console.WriteLine ("★이용하실 서비스번호를 선택하세요★");
			Console.Write ("1)입금 2)출금 3)계좌이체 4)통장정리: ");
            int service;
            // Unparsable input such as "abc" becomes 0, so it reaches the final retry branch.
            if (!int.TryParse(Console.ReadLine(), out service))
                service = 0;
            if (service == 1)
                Console.WriteLine("입금 서비스를 선택하셨습니다.");
            else if (service == 2)
                Console.WriteLine("출금 서비스를 선택하셨습니다.");
            else if (service == 3)
                Console.WriteLine("계좌이체 서비스를 선택하셨습니다.");
            else if (service == 4)
                Console.WriteLine("통장정리 서비스를 선택하셨습니다.");
            else
                Console.WriteLine("이용하실 서비스 번호를 확인후 다시 시도해주세요");
        }
	}
}
