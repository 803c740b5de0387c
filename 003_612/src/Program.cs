/*
 * Prints a fixed string and its character count to the console.
 */
namespace 예제6_12
{
    class Program
    {
        [System.STAThreadAttribute]
        static void Main(string[] args)
        {
            string abc = "Hello C#";
            // Length counts UTF-16 code units, so "Hello C#" prints 8.
            System.Console.WriteLine("{0}의 길이는 {1}", abc, abc.Length);
        }
    }
}
