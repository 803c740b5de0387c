using System;

namespace 예제2_5
{ //Program.cs
	public struct BANK
	{
		public int flag;
		public long account;
		public string name;
		public void Output()
		{


			if (flag == 1)
			{
				// :C adds the current culture's currency symbol.
				Console.WriteLine("{0}님께서 {1:C}원 입금하셨습니다.", name, account);
			}
			else if (flag == 2)
			{
				Console.WriteLine("{0}님께서 {1:C}원 출금하셨습니다.", name, account);
			}
			else
				Console.WriteLine("입금은(1)을 출금은(2)입니다. 다시확인후 시도해주세요");
		}
	}

	class Program
	{
		[STAThread]
		static void Main(string[] args)
		{
			Console.WriteLine("닷넷은행에 오신것을 환영합니다.");
			Console.Write("성함을 입력해주세요:");
			// Declared without new, so the compiler allows Output() only after every field is
			// assigned; a new field needs its own assignment first.
			BANK transaction;
			transaction.name = Console.ReadLine();
			Console.Write("입금은(1) 출금은(2) 입니다:");
			int.TryParse(Console.ReadLine(), out transaction.flag);
			Console.Write("금액을 입력해주세요:");
			// A flag or amount that is not a number leaves the flag at 0, which prints the retry
			// message.
			if (!long.TryParse(Console.ReadLine(), out transaction.account))
				transaction.flag = 0;
			transaction.Output();
		}
	}
}
