/*
 * Stores per-vertex colors as packed 32-bit integers, declared to Direct3D with Color usage and
 * type. The base constructor sizes the array via Init from the binder's size and registers the
 * stream. VertexStream does upload, download and disposal through Data and SetData.
 */
using System;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Graphics.VertexStreams
{
	/// <summary>
	/// Summary description for ColorStream.
	/// </summary>
	public class ColorStream : VertexStream
	{
		#region constructor
		public ColorStream(VertexStreamBinder binder) : base (binder)
		{
		}
		public ColorStream(VertexStreamBinder binder, byte usageIndex) : base(binder,usageIndex)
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
			data = new int[size];
		}
		
		protected override void SetData(Array data)
		{
			// A null array passes the cast, which is how DisposeOfflineData clears the data; an
			// array of another element type throws InvalidCastException.
			this.data = (int[])data;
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
			get{return 4;}
		}

		public override string Name
		{
			get{return name;}
		}

		public override System.Type Type
		{
			get{return typeof(Int32);}
		}

		public override Microsoft.DirectX.Direct3D.DeclarationUsage Usage
		{
			get{return DeclarationUsage.Color;}
		}
	
		public override Microsoft.DirectX.Direct3D.DeclarationType DeclarationType
		{
			get{return DeclarationType.Color;}
		}
		#endregion

		#endregion

		#region Members
		/// <summary>
		/// Field initializers run before the base constructor, so the array that Init allocates
		/// there is not reset afterwards.
		/// </summary>
		protected int[] data = null;
		protected static string name = "Color";

		public int this[int index]
		{
			get{return data[index];}
			set{data[index]=value;}
		}

		#endregion
	}
}
