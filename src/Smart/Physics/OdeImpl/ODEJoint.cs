/*
 * Declares an empty joint class with only a default constructor.
 */
namespace Smart.Physics.OdeImpl
{
    public class ODEJoint
    {
        public ODEJoint()
        { }
    }
}
