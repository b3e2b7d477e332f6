/*
 * Collects the vertex streams that together describe one set of vertices, along with a vertex
 * count and a vertex declaration built from them on demand. Adding or removing a stream marks the
 * declaration stale, and the next read of VertexDeclaration rebuilds it through CreateDeclaration.
 * RenderSystem.DrawSingle binds each stream to the device slot matching its list position, sets
 * this declaration, and uses Size as the vertex count. The bulk methods such as Upload and Dispose
 * forward to every stream in list order.
 */
using System;
using System.Collections;
using System.Runtime;
using System.Drawing;

using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;

namespace Smart.Graphics
{
	/// <summary>
	/// Maintain a set of Vertex Streams.
	/// </summary>
	public partial class VertexStreamBinder:IDisposable,ICollection
	{
		#region Attributes
		/// <summary>
		/// ArrayList contains all the vertex stream.
		/// </summary>
		private ArrayList vertexStreamList = new ArrayList();

		/// <summary>
		/// Declaration of all the vertex streams contained.
		/// </summary>
		private VertexDeclaration vertexDeclaration = null;

		/// <summary>
		/// Starts true so the first read of VertexDeclaration builds one.
		/// </summary>
		private bool isDeclarationOutOfTime = true;

		/// <summary>
		/// Size
		/// </summary>
		private int size = 0;

		/// <summary>
		/// Size indicate how many vertex in this stream binder.
		/// </summary>
		public int Size
		{
			get
			{
				return size;
			}
			// Size is not derived from the streams; it is whatever the constructor or this setter
			// gave. With Size 6 and a non-indexed TriangleList, DrawSingle draws 6 / 3 = 2
			// triangles.
			set
			{
				size = value;
			}
		}
		#endregion
		
		#region Constructors
		public VertexStreamBinder (int size)
		{
			this.size = size;
		}
		
		#endregion

		#region Properties
		public VertexDeclaration VertexDeclaration
		{
			get
			{
				if(isDeclarationOutOfTime)
					this.CreateDeclaration();
				return vertexDeclaration;
			}
		}
		#endregion
   
		#region Methods

		#region All Method need to apply to all VertexStream
		public void Upload()
		{
			foreach(IVertexStream iter in vertexStreamList)
				iter.Upload();
		}

		public void DisposeOfflineData()
		{
			foreach(IVertexStream iter in vertexStreamList)
				iter.DisposeOfflineData();
		}

		public void Download()
		{
			foreach(IVertexStream iter in vertexStreamList)
				iter.Download();
		}

		public void DisposeOnlineData()
		{
			foreach(IVertexStream iter in vertexStreamList)
				iter.DisposeOnlineData();
		}

		/// <summary>
		/// Disposes each stream but leaves them in the list.
		/// </summary>
		public void Dispose()
		{
			for(int i = 0; i < vertexStreamList.Count; i++)
				((IVertexStream)vertexStreamList[i]).Dispose();
		}
		#endregion

		#region Implement ICollection
		public bool IsSynchronized
		{
			get
			{
				return vertexStreamList.IsSynchronized;
			}
		}

		public int Count
		{
			get
			{
				return vertexStreamList.Count;
			}
		}

		public void CopyTo(Array array, int index)
		{
			vertexStreamList.CopyTo(array, index);
		}

		public object SyncRoot
		{
			get
			{
				return vertexStreamList.SyncRoot;
			}
		}
		#endregion
		#region Implement IEnumerable

		public IEnumerator GetEnumerator()
		{
			return vertexStreamList.GetEnumerator();
		}
		#endregion
		#endregion

		#region Methods

		/// <summary>
		/// Add BaseStream to this collection.
		/// </summary>
		/// <param name="stream"></param>
		public void AddStream(IVertexStream stream)
		{
			vertexStreamList.Add(stream);
			isDeclarationOutOfTime = true;
		}
		/// <summary>
		/// Remove BaseStream from this collection
		/// </summary>
		/// <param name="stream"></param>
		public void RemoveStream(IVertexStream stream)
		{
			vertexStreamList.Remove(stream);
			isDeclarationOutOfTime = true;
		}

		#region Indexers
		public IVertexStream this[int index]
		{
			get
			{
				return (IVertexStream)vertexStreamList[index];
			}
		}

		public IVertexStream this[DeclarationUsage usage]
		{
			get
			{
				// Returns the first stream with the requested usage, or null when none matches;
				// later streams with the same usage are never reached here.
				foreach(IVertexStream iter in vertexStreamList)
					if(iter.Usage == usage)
						return iter;
				return null;
			}
		}

		public IVertexStream this[DeclarationUsage usage,Type type]
		{
			get
			{
				foreach(IVertexStream iter in vertexStreamList)
					if(iter.Usage == usage && iter.Type == type)
						return iter;
                return null;
			}
		}

		public IVertexStream this[DeclarationUsage usage, int usageIndex]
		{
			get
			{
				foreach(IVertexStream iter in vertexStreamList)
					if(iter.Usage == usage && iter.UsageIndex == usageIndex)
						return iter;
				return null;
			}
		}
		#endregion
		#endregion

		public IVertexStream CreateStream(Type streamType)
		{
			// The stream type needs a public constructor taking this binder, or Activator throws
			// MissingMethodException. CreateStream does not call AddStream, so call it to include
			// the new stream.
			return (IVertexStream)System.Activator.CreateInstance(streamType, new Object[]{this});
		}
		public IVertexStream CreateStream(Type streamType, byte usageIndex)
		{
			// The usage index is boxed as a byte, so the matching constructor must take a byte in
			// that position.
			return (IVertexStream)System.Activator.CreateInstance(streamType, new Object[]{this, usageIndex});
		}
	}
}
