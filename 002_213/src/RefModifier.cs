/*
 * Updates both ref arguments in place, visible to the caller.
 */
namespace 예제2_13
{
	class RefModifier
	{
		public void ref_method(ref string s, ref int a)
		{
			s = s + "입니다.";
			a = a + 1;
		}
	}
}
