using System;

namespace 예제_7_4
{
    class Cat
    {
        string cat_name;
        /// <summary>
        /// Wraps cat_name with no checks; Main bypasses it because private fields are reachable
        /// inside the declaring class.
        /// </summary>
        public string CAT
        {
            get
            {
                return (cat_name);
            }
            set
            {
                cat_name = value;
            }
        }
        /// <summary>
        /// Marks single-threaded apartment, relevant only if COM or clipboard code runs.
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            Cat aa = new Cat(); // aa라는 객체를 생성한다.

            aa.cat_name = "냐옹이"; // aa의 변수 cat_name을 입력

            string b = aa.cat_name; // 변수 cat_name을 string b에 저장

            Console.WriteLine(b);
        }
    }
}
