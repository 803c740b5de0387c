/*
 * Stores one transaction's name, amount and flag through input, which then prints a message chosen
 * by the flag; Output is private, so input is the only way it runs.
 */
using System;

namespace 예제2_4
{
    class BANK
    {
        string name;    //고객성명
        long account;   //입출금 금액
        int flag;       //입출금 변수 1입금/2출금

        //입금/출금 숫자와 고객명을 출력
        void Output()
        {
            if(flag == 1)
                Console.WriteLine("{0}님께서 {1:C}원 입금하셨습니다.", name, account);
            else if(flag == 2)
                Console.WriteLine("{0}님께서 {1:C}원 출금하셨습니다.", name, account);
            else
                Console.WriteLine("입금은(1)을 출금은(2)입니다. 다시확인후 시도해주세요");
        }

        //입력받는 변수
        public void input( string i_name, long i_account, int i_flag)
        {
            name = i_name;
            account = i_account;
            flag = i_flag;
            // Output reads these fields, so they must be assigned before this call.
            Output();
        }
    }

}
