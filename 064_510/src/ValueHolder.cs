/*
 * Holds one public integer field that starts at 5 in each new instance.
 */
namespace 예제5_10
{
    class ValueHolder
    {
        public int Value = 5;
    }
}
