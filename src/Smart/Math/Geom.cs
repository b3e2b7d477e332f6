/*
 * Bundles a vertex array with a flat triangle index list of three indices per triangle, and reads
 * the corners of triangle n from positions 3n, 3n+1 and 3n+2.
 */
using System;

using Microsoft.DirectX;

namespace Smart.Math
{
    /// <summary>
    /// 网格。
    /// </summary>
    public struct Geom
    {
        public Vector3[] Vertices;
        public ushort[] TriangleIndex;

        public Geom(Vector3[] vertices, ushort[] triangleIndex)
        {
            Vertices = vertices;
            TriangleIndex = triangleIndex;
        }

        public int TriangleCount
        {
            get
            {
                // Integer division drops any trailing one or two indices that do not form a full
                // triangle, e.g. 7 indices give 2 triangles.
                return (TriangleIndex.Length / 3);
            }
        }

        public ushort GetA(int triangleIndex)
        {
            return TriangleIndex[triangleIndex * 3];
        }

        public ushort GetB(int triangleIndex)
        {
            return TriangleIndex[triangleIndex * 3 + 1];
        }

        public ushort GetC(int triangleIndex)
        {
            return TriangleIndex[triangleIndex * 3 + 2];
        }

        /// <summary>
        /// 是否没有顶点数据?
        /// </summary>
        public bool IsNull()
        {
            // Only the vertex array is tested; TriangleCount and the Get methods still dereference
            // TriangleIndex, so they need it to be non-null.
            return Vertices == null;
        }
    }
}
