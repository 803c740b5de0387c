/*
 * Supplies fixed values through out parameters, which must both be assigned before out_method
 * returns.
 */
namespace 예제5_14
{
    class OutValueSource
    {
        public void out_method(out string s, out int a)
        {
            s = "홍길동 입니다.";
            a = 10;
        }
    }
}
