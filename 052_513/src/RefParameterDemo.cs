/*
 * Appends a suffix to the caller's string and increments the caller's int.
 */
namespace 예제5_13
{
    class RefParameterDemo
    {
        public void ref_method(ref string s, ref int a)
        {
            s = s + "입니다.";
            a = a + 1;
        }
    }
}
