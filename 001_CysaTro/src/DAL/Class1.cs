/*
 * An empty class whose only member is a constructor that does nothing.
 */
namespace CysaTro.DAL
{
    public class Class1
    {
        public Class1()
        {}
    }
}
