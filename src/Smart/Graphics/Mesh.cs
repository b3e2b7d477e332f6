/*
 * Groups one or more SubMesh objects, each stored under its own name, together with an
 * axis-aligned bounding box and a Geom value. Submeshes made through CreateSubMesh get a Parent
 * reference back to this mesh, so a submesh can reach its owner. BuildFrom instead wraps one
 * VertexData and Material into a new mesh in a single call.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

using Smart;
using Smart.Core;
using Smart.Helper;
using Smart.Math;
using Smart.Graphics;
using Smart.Resources;

using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;

namespace Smart.Graphics
{
	/// <summary>
	/// Mesh 用于保存几何图形，如三角形、四面体等，由一个或多个 SubMesh 组成。
	/// 包含相应的实现方法。
	/// </summary>
	public class Mesh : NamingObject
	{
		protected SubMeshCollection	subSets	= new SubMeshCollection();
		protected Geom geom;
		protected AxisAlignedBox boundingBox = AxisAlignedBox.NullBox;
		
		#region 构造和析构函数
		public Mesh(string name) : base(name)
		{			
		}
		public Mesh() : base()
		{
		}
		
		#endregion

		#region Methods
		public SubMesh GetSubMesh(int index)
		{
			return subSets[index];
		}

		public SubMesh this[int index]
		{
			get { return subSets[index]; }
		}

		public SubMesh this[string subName]
		{
			get { return subSets[subName]; }
		}

		public Geom Geom
		{
			get
			{
				if (geom.IsNull())
					BuildGeom();

				return geom;
			}
			set
			{
				geom = value;
			}
		}

		private void BuildGeom()
		{
		}

		public SubMesh CreateSubMesh(string name)
		{
			SubMesh sub = new SubMesh(name);
			sub.Parent = this;
			subSets.Add(sub);
			return sub;
		}
        
		public SubMesh CreateSubMesh()
		{
			// Generated names combine the mesh name and the current submesh count, so a mesh named
			// "box" that already holds two submeshes yields "box_SubMesh2".
			string name = string.Format("{0}_SubMesh{1}",this.name, this.subSets.Count);
			SubMesh sub = new SubMesh(name);
			sub.Parent = this;
			subSets.Add(sub);

			return sub;
		}

		public int SubMeshCount
		{
			get{ return subSets.Count; }
		}

		public AxisAlignedBox BoundingBox
		{
			set
			{
				boundingBox = value;
			}

			get
			{
				return boundingBox;
			}
		}

		public static Mesh BuildFrom(string meshName, VertexData vertexData, Material material)
		{
			Mesh mesh = new Mesh(meshName);
			// The single submesh here is always named "subMesh" and is added without a Parent
			// being set.
			SubMesh sub = new SubMesh("subMesh", vertexData, material);
			mesh.subSets.Add(sub);

			return mesh;
		}

		#endregion		
    }
}
