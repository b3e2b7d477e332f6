/*
 * Builds box and sphere meshes by loading unit-size models and scaling their vertex positions,
 * keeping each mesh's bounding box in step with the scaled geometry.
 */
using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;

using Smart.SceneGraph;
using Smart.Graphics;
using Smart.Graphics.VertexStreams;
using Smart.Resources;
using Smart.Resources.Loaders;
using Smart.Physics;

using Mesh = Smart.Graphics.Mesh;

namespace Smart.Procedural
{
    /// <summary>
    /// 多边形构建器。
    /// </summary>
    public class MeshCreator
    {
        private MeshCreator()
        {
        }

        public static Mesh CreateBox(Vector3 size)
        {
            Mesh mesh = OBJMeshLoader.LoadFromFile("UnitBox.obj");
            // Only the position stream of the first submesh is scaled.
            PositionStream ps = (PositionStream)mesh[0].vertexData.VertexStreamBinder[DeclarationUsage.Position];
            // The order matters: positions are scaled, then uploaded, then the offline data is
            // released, so the upload carries the scaled values.
            ps.Transform(Matrix.Scaling(size));
            ps.Upload();
            ps.DisposeOfflineData();
            // Transform the boundingBox also!
            mesh.BoundingBox.Transform(Matrix.Scaling(size));
            return mesh;
        }

        public static Mesh CreateSphere(float radius)
        {
            Mesh mesh = OBJMeshLoader.LoadFromFile("UnitSphere.obj");
            PositionStream ps = (PositionStream)mesh[0].vertexData.VertexStreamBinder[DeclarationUsage.Position];
            // Scaling by the same radius on all three axes keeps the sphere round.
            ps.Transform(Matrix.Scaling(radius, radius, radius));
            ps.Upload();
            ps.DisposeOfflineData();
            // Transform the boundingBox also!
            mesh.BoundingBox.Transform(Matrix.Scaling(radius, radius, radius));
            return mesh;
        }
    }
}
