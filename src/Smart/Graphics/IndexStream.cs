/*
 * Keeps 16-bit indices in a ushort array as offline data and mirrors them into a managed-pool
 * Direct3D IndexBuffer as online data. Upload creates the buffer on first use and copies the array
 * in, Download copies it back into a fresh array, and each side can be disposed on its own. Online
 * data counts only when the buffer exists and the uploaded flag is set.
 */
using System;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Graphics
{
	/// <summary>
	/// Summary description for IndexStream.
	/// </summary>
	public class IndexStream:IGraphicsStream
	{
		public IndexStream(int size)
		{
			Init(size);
		}

		public void ReSize(int newSize)
		{
			data = null;
			Init(newSize);
		}

		#region IStream Members
		public Array Data
		{
			get{return data;}
		}

		public string Name
		{
			get{return name;}
		}

		/// <summary>
		/// Without an array, the count comes from the buffer's byte size: 600 bytes / 2 = 300
		/// indices. With neither an array nor a buffer, this throws.
		/// </summary>
		public int Size
		{
			get
			{
				if(Data != null)
					return Data.Length;
				else
					return buffer.SizeInBytes/ElementSize;
			}
		}

		public short ElementSize
		{
			get{return 2;}
		}

		public Type Type
		{
			get{return typeof(ushort);}
		}
		/// <summary>
		/// The array is kept, so both copies exist afterwards; an existing buffer is reused at its
		/// current size.
		/// </summary>
		public void Upload()
		{
			if(buffer==null)
				buffer = new IndexBuffer(Type,Size,RenderSystem.Device,0,Pool.Managed);
			buffer.SetData(data,0,LockFlags.Discard);
			uploaded = true;
		}
		public void Download()
		{
			// Cloning keeps the array valid after Unlock releases the locked memory.
			data = (ushort[])buffer.Lock(0,Type,LockFlags.ReadOnly,Size).Clone();
			buffer.Unlock();
		}

		public void Init(int size)
		{
			data = new ushort[size];
		}
		#endregion

		public bool HasOfflineData()
		{
			return Data != null;
		}
		public bool HasOnlineData()
		{
			return buffer != null && uploaded;
		}
		public void DisposeOnlineData()
		{
			if(HasOnlineData())
			{
				buffer.Dispose();
				buffer = null;
				uploaded = false;
			}
		}
		public void DisposeOfflineData()
		{
			data = null;
		}

		
		#region IGraphicsStream Members

		public IGraphicsStream Clone()
		{
			return null;
		}

		#endregion
		private static string name = "Index";
		/// <summary>
		/// <Property name="Buffer">Get or set IndexBuffer</Property>
		/// </summary>
		public IndexBuffer Buffer
		{
			get{return buffer;}
			set{buffer = value;}
		}

		private ushort[] data = null;
		protected IndexBuffer buffer = null;
		protected bool uploaded = false;
		
		#region IDisposable Members

		public void Dispose()
		{
			DisposeOnlineData();
			DisposeOfflineData();
		}

		#endregion

		/// <summary>
		/// <Property name="Item">Get or set the value of data that have one index.</Property>
		/// </summary>
		public ushort this[int index]
		{
			get{return data[index];}
			set{data[index]=value;}
		}
		/// <summary>
		/// Alloc OnLine memmory
		/// </summary>
		/// <param name="size"></param>
		public void InitOnlineBufferFirst(int size)
		{
			DisposeOfflineData();
			DisposeOnlineData();
			buffer = new IndexBuffer(Type,size,RenderSystem.Device,Usage.None,Pool.Managed);
			uploaded = true;
		}

		public void InitOnlineBufferFirst()
		{
			// Size is read while the array still exists, so offline data must be present on entry;
			// afterwards Size comes from the buffer.
			DisposeOnlineData();
			buffer = new IndexBuffer(Type,Size,RenderSystem.Device,Usage.None,Pool.Managed);
			uploaded = true;
			DisposeOfflineData();
		}
	}
}
