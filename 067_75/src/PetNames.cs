/*
 * Stores two pet names in private fields exposed through the Cat and Dog properties, and Main sets
 * each name and then prints it.
 */
using System;

namespace 예제_7_5
{
    class PetNames
    {
        private string cat_name;
        private string dog_name;

        public string Cat
        {
            get { return cat_name; }
            set { cat_name = value; }
        }
        public string Dog
        {
            get { return dog_name; }
            set { dog_name = value; }
        }

        [STAThread]
        static void Main(string[] args)
        {
            PetNames pets = new PetNames();
            // Main belongs to this class, so it can read and write the private fields directly;
            // the Cat and Dog properties are never called here.
            pets.cat_name = "냐옹이";
            string catName = pets.cat_name;
            Console.WriteLine(catName);

            pets.dog_name = "멍멍이";
            string dogName = pets.dog_name;
            Console.WriteLine(dogName);
        }
    }
}
