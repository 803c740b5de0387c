/*
 * Reads one service number from the console and prints the matching confirmation, or a retry
 * prompt for any value outside 1 to 4.
 */
using System;
namespace 예제4_15
{
	class BankServiceMenu
	{
		[STAThread]
		static void Main(string[] args)
		{
			Console.WriteLine("★이용하실 서비스번호를 선택하세요★");
			Console.Write("1)입금 2)출금 3)계좌이체 4)통장정리: ");
			int serviceNumber;
			// Empty or non-numeric input becomes 0, which no case matches, so it reaches the
			// default retry message.
			if(!int.TryParse(Console.ReadLine(), out serviceNumber))
				serviceNumber = 0;
			switch(serviceNumber)
			{
				case 1 : 
					Console.WriteLine("입금 서비스를 선택하셨습니다.");
					break;
				case 2 : 
					Console.WriteLine("출금 서비스를 선택하셨습니다.");
					break;
				case 3 : 
					Console.WriteLine("계좌이체 서비스를 선택하셨습니다.");
					break;
				case 4 : 
					Console.WriteLine("통장정리 서비스를 선택하셨습니다.");
					break;
				default : 
					Console.WriteLine("서비스번호를 확인 후 다시 시도해주세요");
					break;
			}
		}
	}
}
