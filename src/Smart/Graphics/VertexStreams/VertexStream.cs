using System;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;
using Smart.Collections;
using Smart.Core;
using Smart.Math;

namespace Smart.Graphics.VertexStreams
{
	/// <summary>
	/// The base class of the stream.
	/// </summary>
	public abstract class VertexStream:IVertexStream
	{
		/// <summary>
		/// Manager or Binder
		/// </summary>
		protected VertexStreamBinder binder = null; 

		/// <summary>
		/// Hardware data
		/// </summary>
		protected VertexBuffer buffer = null;

		/// <summary>
		/// Index of usage
		/// </summary>
		protected byte usageIndex = 0; 
		
		/// <summary>
		/// Is uploaded<Note>It is very important</Note>
		/// </summary>
		protected bool uploaded = false;
		
		#region Constructor

		/// <summary>
		/// Init runs before AddStream, so the binder receives a stream already sized to
		/// binder.Size. Init runs from here, before any derived constructor body.
		/// </summary>
		public VertexStream(VertexStreamBinder binder)
		{
			this.binder = binder;

			Init(binder.Size);
			this.binder.AddStream(this);
		}

		/// <summary>
		/// usageIndex is assigned only after the binder has registered the stream with index 0.
		/// </summary>
		public VertexStream(VertexStreamBinder binder, byte usageIndex) : this(binder)
		{
			this.usageIndex = usageIndex;
		}
		#endregion

		#region Common Operation

		#region Properties
		public VertexStreamBinder Binder
		{
			get{return binder;}
			set{binder = value;}
		}

		public byte UsageIndex
		{
			get {return usageIndex;}
			set{usageIndex = value;}
		}

		public VertexBuffer Buffer
		{
			get{return buffer;}
			set{buffer = value;}
		}

		public int Size
		{
			get
			{
				// The offline array wins. Otherwise the count comes from the card buffer: 1200
				// bytes / 12 gives 100 Vector3s. With neither present, this throws.
				if(Data != null)
					return Data.Length;
				else
					return buffer.SizeInBytes/ElementSize;
			}
		}
		#endregion
		
		#region State Changed function
		/// <summary>
		/// Send the data to the video card.<br />
		/// If use 'VertexBuffer' is not null, <br />
		/// this function don't set array to null.
		/// </summary>
		public void Upload() 
		{
			// The buffer is created once and reused, so its size is fixed by the first upload.
			if(buffer==null)
				buffer = new VertexBuffer(this.Type,Size,RenderSystem.Device,0,VertexFormats.None,Pool.Managed);

			buffer.SetData(this.Data,0,LockFlags.Discard);
			// HasOnlineData depends on this flag as well as on buffer.
			uploaded = true;
		}

		/// <summary>
		/// Read data from video card.
		/// </summary>
		public void Download()
		{
			// The locked contents are copied into a managed array before Unlock, because locked
			// memory is invalid afterwards.
			SetData(buffer.Lock(0,Type,LockFlags.ReadOnly,Size).Clone() as Array);
			buffer.Unlock();
		}
		#endregion
		
		#region About 'Data' and 'buffer'
		/// <summary>
		/// Has data in memory
		/// </summary>
		/// <returns></returns>
		public bool HasOfflineData()
		{
			return Data != null;
		}
		
		/// <summary>
		/// Has data in video card and the buffer 'uploaded' is true.
		/// </summary>
		/// <returns></returns>
		public bool HasOnlineData()
		{
			return buffer!=null&&uploaded;
		}

		/// <summary>
		/// Release memory
		/// </summary>
		public void DisposeOnlineData()
		{
			// A buffer assigned through the Buffer setter without an Upload is not flagged, so it
			// is not disposed here.
			if(HasOnlineData())
			{
				buffer.Dispose();
				buffer = null;
				uploaded = false;
			}
		}

		/// <summary>
		/// Release memory
		/// </summary>
		public void DisposeOfflineData()
		{
			SetData(null);
		}
		#endregion 

		/// <summary>
		/// Unsafe
		/// </summary>
		/// <param name="data"></param>
		protected abstract void SetData(Array data);

		#region IVertexStream Members

		#region Abstract Properties
		public abstract DeclarationUsage Usage{get;}
		public abstract Array Data{get;}
		public abstract string Name {get;}
		public abstract short ElementSize {get;}
		public abstract Type Type{get;}
		#endregion

		/// <summary>
		/// Initial the buffer.<br />
		/// <Note>Emptied while performed</Note>
		/// </summary>
		/// <param name="size"></param>
		public abstract void Init(int size);
		public abstract DeclarationType DeclarationType{get;}
		public void Dispose()
		{
			DisposeOfflineData();
			DisposeOnlineData();
		}
		public abstract IGraphicsStream Clone();

		/// <summary>
		/// Alloc Online memory. ausing the system to repark or createcopy data.
		/// </summary>
		public void InitOnlineBufferFirst()
		{
			// Both copies are dropped, leaving a card buffer sized by binder.Size as the only
			// data. It is flagged uploaded before anything is written to it.
			DisposeOfflineData();
			DisposeOnlineData();
			buffer = new VertexBuffer(Type,binder.Size,RenderSystem.Device,0,VertexFormats.None,Pool.Managed);
			uploaded = true;
		}
		#endregion

		#endregion
	}
}
