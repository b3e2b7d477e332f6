using Smart.Core;
using Smart.Math;
using Smart.Graphics;

namespace Smart.SceneGraph
{
	/// <summary>
	/// Base for anything hung under a SceneNode. The node supplies the world transform used for the
	/// world box.
	/// </summary>
	public abstract class SceneObject:NamingObject
	{
		protected SceneNode parentNode = null;
		/// <summary>
		/// Attach a SceneNode to this class.
		/// </summary>
		/// <param name="node"></param>
		public virtual void NotifyAttached(SceneNode node)
		{
			// Only the latest node is kept. Attaching again replaces the previous parent without
			// telling it.
			parentNode = node;
		}

		/// <summary>
		/// Notify this class the camera is working and save the next 
		/// camera. So this class can decision discard itself or send 
		/// itself to the render queue.
		/// </summary>
		/// <param name="camera">Camera</param>
		public abstract void NotifyCurrentCamera(Camera camera);

		/// <summary>
		/// Send the class and all states to the render queue.
		/// </summary>
		/// <param name="queue">RenderQueue</param>
		public abstract void UpdateRenderQueue(RenderQueue queue);
		
		/// <summary>
		/// Validate AABB,default never over flush
		/// </summary>
		protected AxisAlignedBox worldAABB = AxisAlignedBox.NullBox;

		/// <summary>
		/// Validate AABB,default never over flush
		/// </summary>
		protected AxisAlignedBox localAABB = AxisAlignedBox.NullBox;
		protected bool isVisible = true;

		public SceneObject() {}

		public SceneObject(string name) : base(name) {}
		public bool IsVisible
		{
			get{return isVisible;}
			set{isVisible=value;}
		}

		/// <summary>
		/// Get the local AABB of this object.
		/// </summary>
		public virtual AxisAlignedBox LocalAABB
		{
			get{return localAABB;}
		}

		/// <summary>
		/// Get the word AABA of this object.
		/// </summary>
		public virtual AxisAlignedBox WorldAABB
		{
			// Returns the box as last computed by UpdatedWorldAABB, and stays NullBox until that
			// has been read.
			get{return worldAABB;}
		}

		/// <summary>
		/// Get the world AABA of this object with world transform.
		/// </summary>
		public virtual AxisAlignedBox UpdatedWorldAABB
		{
			get
			{
				// The box is rebuilt from the local box on every read, so repeated reads never
				// compound transforms. The stored worldAABB is overwritten as a side effect.
				worldAABB.SetByMinMaxVector(localAABB.Minimum, localAABB.Maximum);  
				worldAABB.Transform(ParentNodeFullTransform);
				return worldAABB;
			}
		}

		/// <summary>
		/// Get the real transform of this object relative to world.
		/// </summary>
		public virtual Microsoft.DirectX.Matrix ParentNodeFullTransform
		{
			get
			{
				// Detached objects are treated as sitting at the world origin, unrotated and
				// unscaled.
				if (parentNode!=null)
					return parentNode.FullTransform;
				else
					return Microsoft.DirectX.Matrix.Identity;
			}
		}

		
		public SceneNode ParentNode
		{
			get{return parentNode;}
		}

		public bool IsAttached
		{
			get{return !(parentNode==null);}
		}
	}
}
