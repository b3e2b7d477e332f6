using System.Runtime;
using System.Drawing;

using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;

namespace Smart.Graphics
{
	/// <summary>
	/// Wrapper of Vertex Data.
	/// </summary>
	public class VertexData
	{
		/// <summary>
		/// Contains all the vertex stream.
		/// </summary>
		public VertexStreamBinder		VertexStreamBinder = null;

		/// <summary>
		/// Contains the index stream
		/// </summary>
		public IndexStream				IndexStream = null;

		/// <summary>
		/// primitive type
		/// </summary>
		public PrimitiveType			PrimitiveType = PrimitiveType.TriangleList;

		/// <summary>
		/// All members are public, and with no index stream the draw is non-indexed; the default
		/// topology is a triangle list.
		/// </summary>
		public VertexData() {}

		public VertexData(VertexStreamBinder vertexStreams, IndexStream indexStream, PrimitiveType primitiveType)
		{
			this.VertexStreamBinder = vertexStreams;
			this.IndexStream = indexStream;
			this.PrimitiveType = primitiveType;
		}
		public VertexData(VertexStreamBinder vertexStreams)
		{
			this.VertexStreamBinder = vertexStreams;
		}
		public VertexData(VertexStreamBinder vertexStreams, IndexStream indexStream)
		{
			this.VertexStreamBinder = vertexStreams;
			this.IndexStream = indexStream;
		}
	}
}
