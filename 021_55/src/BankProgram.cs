using System;

namespace 예제5_5
{
	public struct BANK
	{
		public int flag;
		public long account;
		public string name;
		public void Output()
		{
			if(flag==1)
				Console.WriteLine("{0}님께서 {1:C}원 입금하셨습니다.",name,account);
			else if  (flag==2)
				Console.WriteLine("{0}님께서 {1:C}원 출금하셨습니다.",name,account);
			else
				Console.WriteLine("입금은(1)을 출금은(2)입니다. 다시확인후 시도해주세요");
		}
	}

	class BankProgram
	{
		[STAThread]
		static void Main(string[] args)
		{
			Console.WriteLine("닷넷은행에 오신것을 환영합니다.");
			Console.Write("성함을 입력해주세요:");
			// Each field is assigned before Output is called; a local struct must be fully
			// assigned before a method call on it, or it won't compile.
			BANK t;
			t.name=Console.ReadLine();
			Console.Write("입금은(1) 출금은(2) 입니다:");
			// Any flag other than 1 or 2 reaches Output's retry message, as does a flag or amount
			// that is not a number, which leaves the flag at 0.
			int.TryParse(Console.ReadLine(), out t.flag);
			Console.Write("금액을 입력해주세요:");
			if(!long.TryParse(Console.ReadLine(), out t.account))
				t.flag=0;
			t.Output();
		}
	}
}
