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
            long account;

            Console.WriteLine("닷넷은행에 오신것을 환영합니다.");
            Console.Write("성함을 입력해주세요:");
            name = Console.ReadLine();

            Console.Write("입금은(1) 출금은(2) 입니다:");
            int.TryParse(Console.ReadLine(), out flag);

            Console.Write("금액을 입력해주세요:");
            // A flag or amount that is not a number leaves the flag at 0, which prints the
            // re-check message.
            if (!long.TryParse(Console.ReadLine(), out account))
                flag = 0;

            BANK bank = new BANK();
            bank.input(name, account, flag);

        }
    }
}
