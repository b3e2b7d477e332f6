/*
 * Stores per-vertex positions as Vector3 values (12 bytes, Float3, Position usage); the base
 * constructor sizes the array and registers it with the binder. The stream can also transform
 * every position by a matrix and scan the positions into an AxisAlignedBox. Both work on the
 * offline array and pull it back from the buffer first when it has been dropped.
 */
using System;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;
using Smart.Math;

namespace Smart.Graphics.VertexStreams
{
	/// <summary>
	/// Summary description for PositionStream.
	/// </summary>
	public class PositionStream : VertexStream
	{
		#region constructor
		public PositionStream(VertexStreamBinder binder) : base (binder)
		{
		}
		public PositionStream(VertexStreamBinder binder, byte usageIndex) : base(binder,usageIndex)
		{}

		#region IGraphicsStream Members

		public override IGraphicsStream Clone()
		{
			return null;
		}
		#endregion
		#endregion

		#region VertexStream Members

		public override void Init(int size)
		{
			data = new Vector3[size];
		}
		
		protected override void SetData(Array data)
		{
			this.data = (Vector3[])data;
		}
		#endregion

		#region IVertexStream Members

		#region Properties
		public override Array Data
		{
			get {return data;}
		}

		public override short ElementSize
		{
			get{return 12;}
		}

		public override string Name
		{
			get{return name;}
		}

		public override System.Type Type
		{
			get{return typeof(Vector3);}
		}

		public override Microsoft.DirectX.Direct3D.DeclarationUsage Usage
		{
			get{return DeclarationUsage.Position;}
		}

		public Vector3 this[int index]
		{
			get{return data[index];}
			set{data[index]=value;}
		}
		#endregion

		public override Microsoft.DirectX.Direct3D.DeclarationType DeclarationType
		{
			get{return DeclarationType.Float3;}
		}
		#endregion

		#region Members
		protected Vector3[] data = null;
		protected static string name = "Position";

		
		public void Transform(Matrix matrix)
		{
			if(!HasOfflineData()) Download();

			// TransformCoordinate returns a new array with each point projected back to w = 1. The
			// buffer keeps the old positions until Upload is called.
			data = Vector3.TransformCoordinate(data, matrix);
		}

		/// <summary>
		/// Getting the Axis-Alignet-Bounding-Box.
		/// </summary>
		public AxisAlignedBox ComputeBoundingBox()
		{
			if(!HasOfflineData()) Download();
			// max starts at float.MaxValue and keeps the smallest coordinate per axis, while min
			// keeps the largest. For example, points (1,5,2) and (3,0,4) give max=(1,0,2) and
			// min=(3,5,4), passed to AxisAlignedBox in that order.
			Vector3 max = new Vector3(float.MaxValue,float.MaxValue,float.MaxValue);
			Vector3 min = new Vector3(float.MinValue,float.MinValue,float.MinValue);

			foreach(Vector3 v in data)
			{
				if(v.X<max.X) max.X=v.X;
				if(v.Y<max.Y) max.Y=v.Y;
				if(v.Z<max.Z) max.Z=v.Z;
				if(v.X>min.X) min.X=v.X;
				if(v.Y>min.Y) min.Y=v.Y;
				if(v.Z>min.Z) min.Z=v.Z;
			}
			return new AxisAlignedBox(max,min);
		}

		#endregion
	}
}
