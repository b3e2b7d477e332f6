/*
 * Describes a ray by an origin and a direction and gives the point at parameter t along it.
 */
namespace Smart.Math
{
    using Microsoft.DirectX;

    /// <summary>
    /// 射线。
    /// </summary>
    public class Ray
    {
        /// <summary>
        /// These fields are internal, so code elsewhere in the assembly can read and write the
        /// vectors directly as well as through the properties.
        /// </summary>
        internal Vector3 origin, direction;

        public Ray(Vector3 origin, Vector3 direction)
        {
            this.origin = origin;
            this.direction = direction;
        }

        public static Vector3 WalkAlong(Ray ray, float t)
        {
            // Direction is not normalised here, so t counts in multiples of its length: origin
            // (1,0,0), direction (0,2,0) and t 3 give (1,6,0).
            return ray.origin + ray.direction * t;
        }

        /// <summary>
        /// 起点。
        /// </summary>
        public Vector3 Origin
        {
            get { return origin; }
            set { origin = value; }
        }

        /// <summary>
        /// 方向。
        /// </summary>
        public Vector3 Direction
        {
            get { return direction; }
            set { direction = value; }
        }
    }
}
