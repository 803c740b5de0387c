/*
 * Main only constructs a Profile, and that constructor sets two fields and prints them.
 */
using System;
namespace 예제2_7
{
	class Profile
	{
		int k;
		string name;
		public Profile()
		{
			k = 5;
			name = "홍길동";
			
			Console.WriteLine("생성자 호출 k :{0}, name : {1}",k,name);
		}
	}
	//생성자를 호출하기 위한 Class
	class Launcher
	{
		[STAThread]
		static void Main(string[] args)
		{
			// Constructing the object is enough to produce the output, because the Profile
			// constructor does the printing.
			Profile profile = new Profile();
		}
	}
}
