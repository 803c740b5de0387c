/*
 * Declares a one-method contract, power, which ManWomanRoles implements explicitly.
 */
namespace 예제6_8
{
    interface MAN
    {
        void power();
    }
}
