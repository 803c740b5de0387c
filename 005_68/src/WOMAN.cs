/*
 * Declares the one-method contract pretty, implemented explicitly by ManWomanRoles alongside
 * MAN.power.
 */
namespace 예제6_8
{
    interface WOMAN
    {
        void pretty();
    }
}
