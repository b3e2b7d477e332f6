/*
 * Stores a sphere as a center and a radius, and tests overlap with another sphere or with a point
 * by distance from the center.
 */
namespace Smart.Math
{
    using Microsoft.DirectX;
    using System;


    /// <summary>
    /// 球体。
    /// </summary>
    public sealed class Sphere
    {
        float radius;
        Vector3 center;

        public Sphere(Vector3 center, float radius)
        {
            this.center = center;
            this.radius = radius;
        }

        /// <summary>
        /// 球心中心位置。
        /// </summary>
        public Vector3 Center
        {
            get { return center; }
            set { center = value; }
        }

        /// <summary>
        /// 半径。
        /// </summary>
        public float Radius
        {
            get { return radius; }
            set { radius = value; }
        }

        /// <summary>
        /// 和球体相交吗?
        /// </summary>
        public bool Intersects(Sphere sphere)
        {
            // Touching spheres count as intersecting because the test uses <=, e.g. centers 5
            // apart with radii 2 and 3 give true.
            return Vector3.Length(sphere.center - center) <= (sphere.radius + radius);
        }
        
        /// <summary>
        /// 包含了某点吗?
        /// </summary>
        public bool Intersects(Vector3 point)
        {
            // This is the point-containment overload; a point exactly on the surface counts as
            // inside.
            return Vector3.Length(point - center) <= radius;
        }
    }
}
