/*
 * Prints a menu of four banking services, reads one number from the console and prints which
 * service was picked, then the program ends.
 */
using System;

namespace 예제1_15
{
    class BankServiceMenu
    {

        [STAThread]
        static void Main(string[] args )
        {
            Console.WriteLine("★이용하실 서비스번호를 선택하세요★");
            Console.Write("1)입금 2)출금 3)계좌이체 4)통장정리: ");

            int choice;
            // A failed parse, such as empty input or "abc", leaves choice at 0, so it reaches the
            // default retry message.
            int.TryParse(Console.ReadLine(), out choice);

            switch(choice)
            {
                case 1: Console.WriteLine("입금 서비스를 선택하셨습니다.");  break;
                case 2: Console.WriteLine("출금 서비스를 선택하셨습니다.");    break;
                case 3: Console.WriteLine("계좌이체 서비스를 선택하셨습니다.");   break;
                case 4: Console.WriteLine("통장정리 서비스를 선택하셨습니다.");   break;  
                default:Console.WriteLine("서비스번호를 확인 후 다시 시도해주세요");  break;
            }
        }
    }
}
