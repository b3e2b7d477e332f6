/*
 * Keeps an axis-aligned bounding box as a minimum corner, a maximum corner and a null flag, and
 * caches its eight corner points. Every path that changes an extent calls UpdateCorners, so
 * Corners stays in step with Minimum and Maximum. Merge and Transform both end in
 * SetByMinMaxVector for the same reason. A null box stands for an empty volume: Merge skips a null
 * input and adopts the other box when itself null, and Transform leaves a null box unchanged.
 */
using System;

using Microsoft.DirectX;

namespace Smart.Math
{
    public class AxisAlignedBox
    {
        #region Fields

        /// <summary>
        /// Opposite corners of the box; after each UpdateCorners, corners[0] equals minVector and
        /// corners[4] equals maxVector.
        /// </summary>
        protected Vector3 minVector;
        protected Vector3 maxVector;
        /// <summary>
        /// When true the extents carry no meaning; setting Minimum or Maximum clears it, but
        /// setting IsNull to true leaves the extents and corners as they were.
        /// </summary>
        protected bool isNull;
        /// <summary>
        /// Cached corners, rebuilt in place by UpdateCorners; Corners returns this same array, so a
        /// caller holding it sees later updates.
        /// </summary>
        protected Vector3[] corners = new Vector3[8];

        #endregion Fields

        public void SetByMinMaxVector(Vector3 min, Vector3 max)
        {
            isNull = false;
            minVector = min;
            maxVector = max;

            UpdateCorners();
        }

        /// <summary>
        /// Each read builds a new box with isNull set; its extents stay at the default zero vector.
        /// </summary>
        public static AxisAlignedBox NullBox
        {
            get
            {
                AxisAlignedBox box = new AxisAlignedBox();
                box.isNull = true;
                return box;
            }
        }

        public bool IsNull
        {
            get { return isNull; }
            set { isNull = value; }
        }

        /// <summary>
        /// Grows this box to enclose box by component-wise Minimize and Maximize, e.g.
        /// (0,0,0)-(1,1,1) merged with (-1,2,0)-(0,3,1) gives (-1,0,0)-(1,3,1).
        /// </summary>
        public void Merge(AxisAlignedBox box)
        {
            if (box.isNull) return;

            if (isNull)
                SetByMinMaxVector(box.Minimum, box.Maximum);
            else
            {
                Vector3 min = Vector3.Minimize(minVector, box.Minimum);
                Vector3 max = Vector3.Maximize(maxVector, box.Maximum);

                SetByMinMaxVector(min, max);
            }
        }

        #region Properties

        public Vector3 Maximum
        {
            get
            {
                return maxVector;
            }
            set
            {
                isNull = false;
                maxVector = value;
                UpdateCorners();
            }
        }

        public Vector3 Minimum
        {
            get
            {
                return minVector;
            }
            set
            {
                isNull = false;
                minVector = value;
                UpdateCorners();
            }
        }

        /// <summary>
        /// Array which represents 8 corners of the box.
        /// </summary>
        public Vector3[] Corners
        {
            get { return corners; }
        }

        #endregion Properties

        /// <summary>
        /// Extents are read as corners[4] minus corners[0], which equals Maximum minus Minimum. The
        /// result is true only when right is at most half as wide as left on all three axes, e.g. a
        /// left width of 10 and a right width of 5 pass on X, while 5.1 fails.
        /// </summary>
        public static bool IsDoubleSize(AxisAlignedBox left, AxisAlignedBox right)
        {
            Vector3[] lc = left.Corners;
            Vector3[] rc = right.Corners;
            return (rc[4].X - rc[0].X <= (lc[4].X - lc[0].X) / 2) &&
                     (rc[4].Y - rc[0].Y <= (lc[4].Y - lc[0].Y) / 2) &&
                     (rc[4].Z - rc[0].Z <= (lc[4].Z - lc[0].Z) / 2);
        }

        /// <summary>
        /// Whether the vector lies strictly inside the box.
        /// </summary>
        public bool IsContainVector(Vector3 v)
        {
            // Both comparisons are strict on each component, so a point on any face, edge or
            // corner counts as outside.
            return (Vector3Helper.IsGreaterThan(v, minVector) && Vector3Helper.IsSmallerThen(v, maxVector));
        }

        /// <summary>
        /// Transforming the AABB to another space.
        /// </summary>
        public void Transform(Matrix matrix)
        {
            // A null box has no meaningful corners to transform.
            if (isNull)
                return;

            // Transform each corner of the bounding box
            Vector3 min, max, corner;
            // The seeds start at the opposite float extremes, so the first transformed corner sets
            // both min and max.
            min = new Vector3(float.MaxValue, float.MaxValue, float.MaxValue);
            max = new Vector3(float.MinValue, float.MinValue, float.MinValue);

            // All eight corners are transformed because a rotation can move the extremes. The
            // result is the axis-aligned box around the moved corners, which can be larger than
            // the rotated shape itself.
            for (int i = 0; i < corners.Length; i++)
            {
                // TransformCoordinate applies the full matrix, translation included.
                corner = Vector3.TransformCoordinate(corners[i], matrix);
                if (corner.X > max.X)
                    max.X = corner.X;
                if (corner.Y > max.Y)
                    max.Y = corner.Y;
                if (corner.Z > max.Z)
                    max.Z = corner.Z;
                if (corner.X < min.X)
                    min.X = corner.X;
                if (corner.Y < min.Y)
                    min.Y = corner.Y;
                if (corner.Z < min.Z)
                    min.Z = corner.Z;
            }

            SetByMinMaxVector(min, max);
        }

        /// <summary>
        /// Corners 0 to 3 lie on the minimum-Z face and corners 4 to 7 on the maximum-Z face;
        /// corner 4 is diagonally opposite corner 0.
        /// </summary>
        private void UpdateCorners()
        {
            corners[0] = minVector;
            corners[1].X = minVector.X; corners[1].Y = maxVector.Y; corners[1].Z = minVector.Z;
            corners[2].X = maxVector.X; corners[2].Y = maxVector.Y; corners[2].Z = minVector.Z;
            corners[3].X = maxVector.X; corners[3].Y = minVector.Y; corners[3].Z = minVector.Z;
            corners[4] = maxVector;
            corners[5].X = minVector.X; corners[5].Y = maxVector.Y; corners[5].Z = maxVector.Z;
            corners[6].X = minVector.X; corners[6].Y = minVector.Y; corners[6].Z = maxVector.Z;
            corners[7].X = maxVector.X; corners[7].Y = minVector.Y; corners[7].Z = maxVector.Z;
        }
    }
}
