/*
 * Stores per-vertex texture coordinates as Vector2 values, 8 bytes each (two floats), declared as
 * Float2 with TextureCoordinate usage. The base constructor sizes the array via Init from the
 * binder's size and registers the stream. VertexStream does upload, download and disposal through
 * Data and SetData.
 */
using System;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Graphics.VertexStreams
{
	/// <summary>
	/// Summary description for TexCoordStream.
	/// </summary>
	public class TexCoordStream : VertexStream
	{
		#region constructor
		public TexCoordStream(VertexStreamBinder binder) : base (binder)
		{
		}
		public TexCoordStream(VertexStreamBinder binder, byte usageIndex) : base(binder,usageIndex)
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
			data = new Vector2[size];
		}
		
		protected override void SetData(Array data)
		{
			// Null passes the cast, so DisposeOfflineData can clear the array; any other element
			// type throws InvalidCastException.
			this.data = (Vector2[])data;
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
			get{return 8;}
		}

		public override string Name
		{
			get{return name;}
		}

		public override System.Type Type
		{
			get{return typeof(Vector2);}
		}

		public override Microsoft.DirectX.Direct3D.DeclarationUsage Usage
		{
			get{return DeclarationUsage.TextureCoordinate;}
		}
	
		public override Microsoft.DirectX.Direct3D.DeclarationType DeclarationType
		{
			get{return DeclarationType.Float2;}
		}
		#endregion

		#endregion

		#region Members
		/// <summary>
		/// Field initializers run before the base constructor, so the array that Init allocates
		/// there is not reset afterwards.
		/// </summary>
		protected Vector2[] data = null;
		protected static string name = "TextureCoordinate";

		public Vector2 this[int index]
		{
			get{return data[index];}
			set{data[index]=value;}
		}

		#endregion
	}
}
