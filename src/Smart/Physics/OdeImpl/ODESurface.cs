/*
 * Groups a named set of surface values, friction and restitution, with a contact mode.
 */
using Ode;
namespace Smart.Physics.OdeImpl
{
    /// <summary>
    /// ODE的用户自定义参数类。
    /// </summary>
    public struct ODESurface
    {
        public string Name;
        public float Friction;
        public float Restitution;
        public SurfaceMode Mode;

        /// <summary>
        /// 构造函数。
        /// </summary>
        public ODESurface(string name, float friction, float restitution)
        {
            Name = name;
            Friction = friction;
            Restitution = restitution;
            // The constructor always selects bounce mode; Mode is a public field that callers can
            // change afterward.
            Mode = SurfaceMode.Bounce;
        }
    }
}
