using System;

using Microsoft.DirectX;

namespace Smart.Math
{
    /// <summary>
    /// A bunch of static method about Vector3
    /// </summary>
    public class Vector3Helper
    {
        private Vector3Helper()
        {
        }

        /// <summary>
        /// Find center point of line.
        /// </summary>
        public static Vector3 GetCenterPoint(Vector3 a, Vector3 b)
        {
            return new Vector3((a.X + b.X) / 2, (a.Y + b.Y) / 2, (a.Z + b.Z) / 2);
        }

        /// <summary>
        /// Multiplying a vector by another vector by each component.
        /// </summary>
        public static Vector3 DotByComponent(Vector3 a, Vector3 b)
        {
            Vector3 v = new Vector3();
            v.X = a.X * b.X;
            v.Y = a.Y * b.Y;
            v.Z = a.Z * b.Z;

            return v;
        }

        /// <summary>
        /// True only when every component is strictly greater; mixed results return false for both
        /// this and IsSmallerThen.
        /// </summary>
        public static bool IsGreaterThan(Vector3 left, Vector3 right)
        {
            if (left.X > right.X && left.Y > right.Y && left.Z > right.Z)
                return true;
            else
                return false;
        }

        public static bool IsSmallerThen(Vector3 left, Vector3 right)
        {
            if (left.X < right.X && left.Y < right.Y && left.Z < right.Z)
                return true;
            else
                return false;
        }
    }
}
