using System;
using System.Drawing;
using Smart.Graphics;
using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;
using Smart.Graphics.VertexStreams;
using System.Collections;
using Smart.Resources;
using Smart.Collections;
using Smart.Graphics.Filters;
using Material = Smart.Graphics.Material;


namespace Smart.SceneGraph
{
	/// <summary>
	/// Camera-facing quads rebuilt every frame into one shared vertex and index buffer; the group
	/// renders as a single renderable with an identity world transform.
	/// </summary>
	public class BillboardGroup : SceneObject,IRenderable

	{
		protected float defaultWidth;									// Default width 

		protected float defaultHeight;									// Default height
	
		protected VertexData vertexData;								// vertexData is the internal triangle data used for rendering

		protected Material material;									// Material material of all Billboards in this group
 
		protected bool allDefaultSize;                              // Whether to use only one pair of dimensions
                                                                    // derived from the constructor for all the billboards we create.

		protected BillboardList billboardList;						// Storeage for Billboard[s]


		/// <summary>
		/// Running base vertex of the quad being written; reset each frame and advanced by 4 per
		/// quad, so it stays valid only while the group holds at most 16384 billboards (65536
		/// ushort indices).
		/// </summary>
		private ushort vertexIndex;
		
		protected Vector3 upUnit;										// Default up vector for billboards 

		protected CustomVertex.PositionTextured[] corners;

		//Define the lock point of the billboard, let the user get the effect like 
		//font located, or particle emit , base is the 
		//position of billboard,1 means right on the base , - 1 means below.
		protected float horLockPoint;
		protected float vertLockPoint;

		//optimized

		protected Vector3 tempHalfUpOffset;

		protected Vector3 tempHalfRightOffset;

		protected PositionStream posStream;

		protected TexCoordStream texStream;

		/// <summary>
		/// When set, billboards are reordered by camera distance before the buffers are filled,
		/// which changes the draw order of quads.
		/// </summary>
		protected bool needSort;
		public bool needSortByCamera
		{
			get
			{
				return needSort;
			}
			set
			{
				needSort=value;
			}
		}

		#region CreateBillBoard Method

		//Set the lockpoint of this group
		public void SetLockPoint(float horOffset,float vertOffset)
		{
			horLockPoint=horOffset;
			vertLockPoint=vertOffset;
		}


		public Matrix GetWorldTransforms()
		{
			return Matrix.Identity;
		}

		public VertexData GetVertexData()
		{
			return vertexData;
		}

		public Billboard CreateBillBoard(Vector3 position)
		{
			Billboard bb=new Billboard(this,position);
			billboardList.Add(bb);
			return bb;
		}
		public Billboard CreateBillBoard(Vector3 position, float width,float height)
		{
			Billboard bb=new Billboard(this,position,width,height);
			billboardList.Add(bb);
			return bb;
		}

		#endregion

		#region IRenderable Interface

	
		
		public Material Material
		{
			get{ return this.material;}
		}

		

		public Vector3 WorldPosition
		{
			get{return new Vector3();} 
		}

		public float GetSquaredViewDepth(Camera camera)
		{
			return 0;
		}



		#endregion Methods for IRenderable

		public override void NotifyCurrentCamera(Camera camera)
		{
			//Reset the vertex index

			vertexIndex=0;

			if(vertexData.VertexStreamBinder==null)
			{
				// Buffers are created lazily on the first camera notification, sized 4 vertices
				// and 6 indices per billboard.
				vertexData.VertexStreamBinder=new VertexStreamBinder(this.billboardList.Count*4);
				
				posStream=(PositionStream)vertexData.VertexStreamBinder.CreateStream(typeof(PositionStream));
				texStream=(TexCoordStream)vertexData.VertexStreamBinder.CreateStream(typeof(TexCoordStream));

				posStream.InitOnlineBufferFirst();
				texStream.InitOnlineBufferFirst();

				vertexData.IndexStream=new IndexStream(this.billboardList.Count*6);
				vertexData.IndexStream.InitOnlineBufferFirst();

			}


			// Billboards added after the buffers exist change the count; the streams are resized
			// here before locking so writes never exceed the buffer.
			if(vertexData.VertexStreamBinder.Size!=this.billboardList.Count*4)
			{
				vertexData.VertexStreamBinder.Size=billboardList.Count*4;
				
				posStream.InitOnlineBufferFirst();
				texStream.InitOnlineBufferFirst();

				vertexData.IndexStream.InitOnlineBufferFirst(billboardList.Count*6);

				
			}

			
			
			Vector3 rightApper,dirView,pos;
		
			/// Lock the buffer
			GraphicsStream gsIndex=vertexData.IndexStream.Buffer.Lock(0,0,LockFlags.None);
			// All three buffers stay locked for the whole loop and must be unlocked on every path;
			// an exception in the loop leaves them locked.
			GraphicsStream gsPos=posStream.Buffer.Lock(0,0,LockFlags.None);
			GraphicsStream gsTex=texStream.Buffer.Lock(0,0,LockFlags.None);
			if(needSort)
				this.billboardList.Sort(new Billboard.BillboardSort(camera));
			// Generate verteics	
			foreach(Billboard billboard in this.billboardList)
			{
				//Get the camera View dir
				dirView=billboard.Position-camera.Position;
				
				// Calculate camera right
				rightApper=Vector3.Cross(this.upUnit, dirView);
				// Cross product is zero if the view direction is parallel to the up vector, so
				// normalizing yields an unusable right vector for that billboard.
				rightApper.Normalize();

				// A billboard created with its own size keeps it; the others use the group's default.
				float width=billboard.haveOwnSize ? billboard.Width : this.defaultWidth;
				float height=billboard.haveOwnSize ? billboard.Height : this.defaultHeight;

				// The lock point shifts the quad centre away from the billboard position in units
				// of the quad's size; with height 2 and vertLockPoint 0.5 the centre drops 1 unit
				// along up.
				pos=billboard.Position-Vector3.Multiply(upUnit,vertLockPoint*height)-Vector3.Multiply(rightApper,horLockPoint*width);
				
				WriteStream(gsPos,gsTex,gsIndex,pos,this.upUnit,rightApper,width,height);
			}

			posStream.Buffer.Unlock();
			texStream.Buffer.Unlock();
			vertexData.IndexStream.Buffer.Unlock();
			

		}
		private void WriteStream(GraphicsStream gsPos,GraphicsStream gsTex,GraphicsStream gsIndex,
			Vector3 center,Vector3 up,Vector3 right,float width, float height)

		{
			//temp define for optimized performance



			tempHalfRightOffset= Vector3.Multiply(right, width * 0.5f);
			tempHalfUpOffset= Vector3.Multiply(up, height * 0.5f);

			

			// Corner order is bottom-left, bottom-right, top-left, top-right; texture coordinates
			// and indices below depend on this order.
			gsPos.Write(center-tempHalfRightOffset-tempHalfUpOffset);
			gsPos.Write(center+tempHalfRightOffset-tempHalfUpOffset);
			gsPos.Write(center-tempHalfRightOffset+tempHalfUpOffset);
			gsPos.Write(center+tempHalfRightOffset+tempHalfUpOffset);

			// V runs from 1 at the bottom to 0 at the top so the image is not flipped.
			gsTex.Write(new Vector2(0,1));
			gsTex.Write(new Vector2(1,1));
			gsTex.Write(new Vector2(0,0));
			gsTex.Write(new Vector2(1,0));

			
			// Two triangles (0,2,3) and (0,3,1) relative to the quad base; with vertexIndex 8 they
			// read 8,10,11 and 8,11,9.
			gsIndex.Write((ushort)vertexIndex);
			gsIndex.Write((ushort)(vertexIndex+ 2));
			gsIndex.Write((ushort)(vertexIndex+ 3));
			gsIndex.Write((ushort)vertexIndex);
			gsIndex.Write((ushort)(vertexIndex+ 3));
			gsIndex.Write((ushort)(vertexIndex+ 1));

			

			vertexIndex+= 4;
			
		}

		public override void UpdateRenderQueue(RenderQueue queue)
		{
			queue.AddRenderable(this);
		}

		public string MaterialName
		{
			get 
			{
				return material.Name;
			}
			set
			{
				// Replaces the material for every billboard in the group.
				material=MaterialManager.Instance.GetByName(value);;
			}

		}

		public void SetDefaultSize(float width,float height)	
		{
			defaultWidth = width;
			defaultHeight = height;
		}

		public Quaternion WorldOrientation
		{
			get
			{
				return new Quaternion();
			}
		}

	
	
	}

	#region BillboardList

	//Container class  
	public class BillboardList : ArrayList
	{

	}

	
	#endregion BillboardList

	#region BillboardGroupCollection

	public class BillboardGroupCollection:CustomCollectionBase
	{
		 

		public BillboardGroupCollection()
		{
			
		}

		#region Indexer

		public BillboardGroup this[int index]
		{
			get 
			{
				return (BillboardGroup)base[index];
			}
			set
			{
				base[index]=value;
			}
		}

		public BillboardGroup this[string key]
		{
			get 
			{
				return (BillboardGroup)base[key];
			}
			set
			{
				base[key]=value;
			}
		}


		#endregion 

		#region Methods

		public void Add(BillboardGroup item)
		{

			// Keyed by the group's own name, so two groups with the same name collide as duplicate
			// keys.
			this.Add(item.Name, item);
		
		}

		public void Add(string key,BillboardGroup item)
		{
			base.Add(key,item);
		}
		#endregion
	}

	#endregion 

}
