using System;

namespace 예제5_4
{
    class BankConsole
    {
        [STAThread]
        static void Main(string[] args)
        {
            Console.WriteLine("닷넷은행에 오신것을 환영합니다.");
            Console.Write("성함을 입력해주세요:");
            String name = Console.ReadLine();
            Console.Write("입금은(1) 출금은(2) 입니다:");
            int flag = int.Parse(Console.ReadLine());
            Console.Write("금액을 입력해주세요:");
            // int.Parse throws FormatException on non-numeric input; the amount is widened to long
            // when passed to input.
            int account = int.Parse(Console.ReadLine());

            BANK bank = new BANK();

            bank.input(name, account, flag);
         
        }
    }
}
