/*
 * Stores per-vertex normals as Vector3 values, 12 bytes each (three floats), declared as Float3
 * with Normal usage. The base constructor sizes the array via Init from the binder's size and
 * registers the stream. VertexStream does upload, download and disposal through Data and SetData.
 */
using System;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Graphics.VertexStreams
{
	/// <summary>
	/// Summary description for NormalStream.
	/// </summary>
	public class NormalStream : VertexStream
	{
		#region constructor
		public NormalStream(VertexStreamBinder binder) : base (binder)
		{
		}
		public NormalStream(VertexStreamBinder binder, byte usageIndex) : base(binder,usageIndex)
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
			// Null passes the cast, so DisposeOfflineData can clear the array; any other element
			// type throws InvalidCastException.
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
			get{return DeclarationUsage.Normal;}
		}
	
		public override Microsoft.DirectX.Direct3D.DeclarationType DeclarationType
		{
			get{return DeclarationType.Float3;}
		}
		#endregion

		#endregion

		#region Members
		/// <summary>
		/// Field initializers run before the base constructor, so the array that Init allocates
		/// there is not reset afterwards.
		/// </summary>
		protected Vector3[] data = null;
		protected static string name = "Normal";

		public Vector3 this[int index]
		{
			get{return data[index];}
			set{data[index]=value;}
		}

		#endregion
	}
}
