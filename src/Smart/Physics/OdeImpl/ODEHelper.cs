/*
 * Converts vectors, quaternions and triangle meshes between the DirectX math types used by the
 * scene and the ODE binding types. A private constructor leaves only the static methods for use.
 */
using System;

using Ode;

using Microsoft.DirectX;

using Smart.Math;
using Smart.Graphics;

using Vector3 = Microsoft.DirectX.Vector3;
using Quaternion = Microsoft.DirectX.Quaternion;
using Geom = Smart.Math.Geom;

namespace Smart.Physics.OdeImpl
{
    /// <summary>
    /// 静态类：辅助方法集合
    /// </summary>
    public class ODEHelper
    {
        private ODEHelper()
        { }

        #region Public method

        /// <summary>
        /// 把一个ODE的三维向量转换到d3d的三维向量。
        /// </summary>
        public static Vector3 ConvertVector3(Ode.Vector3 v)
        {
            // The casts produce the float components the DirectX vector holds.
            return new Vector3((float)v.X, (float)v.Y, (float)v.Z);
        }

        /// <summary>
        /// 把一个d3d的三维向量转换到ODE的的三维向量。
        /// </summary>
        public static Ode.Vector3 ConvertVector3(Microsoft.DirectX.Vector3 v)
        {
            return new Ode.Vector3((float)v.X, (float)v.Y, (float)v.Z);
        }

        /// <summary>
        /// 把一个ODE的四元数转换到d3d的四元数。
        /// </summary>
        public static Quaternion ConvertQuaternion(Ode.Quaternion q)
        {
            // Copies component for component; both types name W, X, Y and Z alike, so no
            // reordering is needed.
            return new Quaternion((float)q.X, (float)q.Y, (float)q.Z, (float)q.W);
        }

        /// <summary>
        /// 把一个d3d的四元数转换到ODE的的四元数。
        /// </summary>
        public static Ode.Quaternion ConvertQuaternion(Quaternion q)
        {
            Ode.Quaternion result = new Ode.Quaternion();
            result.W = (float)q.W;
            result.X = (float)q.X;
            result.Y = (float)q.Y;
            result.Z = (float)q.Z;
            return result;
        }

        /// <summary>
        /// 把一个D3d的trimesh转换到一个ODE的TriMeshgeom。
        /// </summary>
        public static Ode.TriMeshGeom ConvertTriGeom(Geom geom)
        {
            TriMeshData data = ConvertTriMeshData(geom);
            // The geom is created without a space, so callers such as ODERigidBody.CreateTriMesh
            // add it to one themselves.
            TriMeshGeom triGeom = new TriMeshGeom(data);

            return triGeom;
        }

        /// <summary>
        /// 把一个D3d的trimesh转换到一个ODE的triMeshData。
        /// </summary>
        public static Ode.TriMeshData ConvertTriMeshData(Geom geom)
        {
            Ode.TriMeshData data = new Ode.TriMeshData();
            // The vertex order is kept, so the triangle indices stay valid without remapping.
            Ode.Vector3[] vertices = new Ode.Vector3[geom.Vertices.Length];
            for (int i = 0; i < vertices.Length; i++)
            {
                vertices[i] = ConvertVector3(geom.Vertices[i]);
            }

            // Indices are copied one to one into the short array the ODE builder takes.
            short[] indices = new short[geom.TriangleIndex.Length];
            for (int i = 0; i < indices.Length; i++)
                indices[i] = (short)geom.TriangleIndex[i];

            data.Build(vertices, indices);

            return data;
        }
        #endregion
    }
}
