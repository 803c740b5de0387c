/*
 * Records a name, an amount and an operation code, then prints a deposit message for code 1, a
 * withdrawal message for code 2, or a retry prompt for any other code.
 */
using System;

namespace 예제5_4
{
    class BANK
    {
        private String name;
        private long account;
        private int flag;

        private void Output()
        {
            if (flag == 1)
            {
                // The C format prints the amount as currency in the current culture.
                Console.WriteLine("{0}님께서 {1:C}원 입금하셨습니다.", name, account);
            }
            else if (flag == 2)
            {
                Console.WriteLine("{0}님께서 {1:C}원 출금하셨습니다.", name, account);
            }
            else
            {
                Console.WriteLine("입금은(1)을 출금은(2)입니다. 다시확인후 시도해주세요");
            }
        }
       
        public void input(string i_name, long i_account, int i_flag)
        {
            name = i_name;
            account = i_account;
            flag = i_flag;
            // Output reads the fields, so it runs only after all three are set.
            Output();
        }
    }
}
