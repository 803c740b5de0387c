using System;

namespace 예제2_4
{
    class BankConsole
    {
        [STAThread]
        static void Main(string[] args)
        {
            string name;
            int flag;
            int account;

            Console.WriteLine("닷넷은행에 오신것을 환영합니다.");
            Console.Write("성함을 입력해주세요:");
            name = Console.ReadLine();

            Console.Write("입금은(1) 출금은(2) 입니다:");
            // int.Parse throws on empty or non-numeric input, ending the program before any amount
            // is asked.
            flag = int.Parse(Console.ReadLine());

            Console.Write("금액을 입력해주세요:");
            // An int amount widens to long when passed to input.
            account = int.Parse(Console.ReadLine());

            BANK bank = new BANK();
            bank.input(name, account, flag);

        }
    }
}
