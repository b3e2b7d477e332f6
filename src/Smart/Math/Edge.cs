/*
 * Holds an edge as two vertex indices plus the indices of the two faces beside it, with equality
 * and hashing that look only at the vertex pair.
 */
namespace Smart.Math
{
    /// <summary>
    /// 边。包含两个顶点的索引以及相邻的两个面。
    /// </summary>
    public struct Edge
    {
        public ushort A;
        public ushort B;
        public ushort FaceA;
        public ushort FaceB;

        public Edge(ushort index1, ushort index2, ushort face1, ushort face2)
        {
            A = index1;
            B = index2;
            FaceA = face1;
            FaceB = face2;
        }

        /// <summary>
        /// 两条边的顶点是否相同?
        /// </summary>
        public static bool IsSame(Edge edge1, Edge edge2)
        {
            // Order matters, so (1,2) and (2,1) are different edges here, and the face indices are
            // ignored.
            return edge1.A == edge2.A && edge1.B == edge2.B;
        }

        public override int GetHashCode()
        {
            // XOR is symmetric, so (1,2) and (2,1) hash alike even though Equals tells them apart;
            // an edge whose A equals B hashes to zero.
            return A.GetHashCode() ^ B.GetHashCode();
        }

        public override bool Equals(object obj)
        {
            if (!(obj is Edge))
                return false;
            else
                return IsSame(this, (Edge)obj);
        }
    }
}
