using System;
using Smart.Math;
using Smart.SceneGraph;
using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;

namespace Smart.Core
{
	/// <summary>
	/// Provides a high-level base class for key objects in our simulated world.  
	/// This base class wraps a very crucial part of our world: 3d properties 
	/// and miscellaneous vars that we need to maintain for every instance.
	/// </summary>
	public class Actor : NamingObject, IDisposable
	{
		/// <summary>
		/// Every constructor sets all three fields, and Dispose relies on each of them.
		/// </summary>
		protected SceneManager sceneManager;
		protected SceneNode sceneNode;
		protected SceneObject sceneObject;

		/// <summary>
		/// Constructs this implementation.  It uses the pointed node to represent
		/// itself, which means its positioning is based off it.
		/// </summary>
		/// <param name="parentNode">The node that indirectly (by construction) acts as a
		/// parent to this instance.</param>
		/// <param name="sceneObject">The high-level scene object.</param>
		/// <param name="name">The name of this object.</param>
		public Actor(SceneNode parentNode, SceneObject sceneObject, string name)
			: base(name)
		{
			// init blah.
			this.sceneManager = parentNode.Manager;

			// create a child scene node, from which we will control this
			// actor with.
			this.sceneNode = parentNode.CreateChild(name+"_SceneNode");
			// The child node is named after the actor plus "_SceneNode"; Move, Rotate and Scale
			// act on this node, and the attached object follows it.
			this.sceneNode.AttachObject(sceneObject);
			this.sceneObject = sceneObject;
		}

		/// <summary>
		/// Constructs this implementation.  It creates a node off the root node to act
		/// as its root.
		/// </summary>
		/// <param name="sceneManager">The scene manager that will manage this object.</param>
		/// <param name="sceneObject">The high-level scene object.</param>
		/// <param name="name">The name of this object.</param>
		public Actor(SceneManager sceneManager, SceneObject sceneObject, string name)
			: base(name)
		{
			// init blah.
			this.sceneManager = sceneManager;

			// create a child scene node, from which we will control this
			// actor with.
			this.sceneNode = sceneManager.RootSceneNode.CreateChild(name+"_SceneNode");
			this.sceneNode.AttachObject(sceneObject);
			this.sceneObject = sceneObject;
		}

		/// <summary>
		/// Wraps an object that is already attached: it reuses the object's parent node and takes
		/// the object's name, and Dispose will still destroy that node.
		/// </summary>
		public Actor(SceneObject sceneObject)
			: base(sceneObject.Name)
		{
			// init blah.
			this.sceneManager = sceneObject.ParentNode.Manager;
			this.sceneNode = sceneObject.ParentNode;
			this.sceneObject = sceneObject;
		}

		/// <summary>
		/// Gets the scene object.
		/// </summary>
		public SceneObject SceneObject
		{
			get
			{
				return sceneObject;
			}
		}

		/// <summary>
		/// Gets the BV.
		/// </summary>
		public AxisAlignedBox BoundingBox
		{
			get
			{
				return sceneObject.WorldAABB;
			}
		}

		/// <summary>
		/// Gets the scene node.
		/// </summary>
		public SceneNode SceneNode
		{
			get
			{
				return sceneNode;
			}
		}

		/// <summary>
		/// Requests the scene node to move.
		/// </summary>
		public virtual void Move(float x, float y, float z)
		{
			sceneNode.Translate(new Vector3(x, y, z));
		}

		/// <summary>
		/// Requests the scene node to rotate.
		/// </summary>
		/// <param name="yaw">The degree yaw.</param>
		/// <param name="pitch">The degree pitch.</param>
		/// <param name="roll">The degree roll.</param>
		public virtual void Rotate(float yaw, float pitch, float roll)
		{
			// set the degrees.
			sceneNode.Rotate(yaw, pitch, roll);
		}

		/// <summary>
		/// Requests the scene node to scale.
		/// </summary>
		/// <param name="x">x-scale.</param>
		/// <param name="y">y-scale.</param>
		/// <param name="z">z-scale.</param>
		public virtual void Scale(float x, float y, float z)
		{
			sceneNode.Scale(new Vector3(x, y, z));
		}

		/// <summary>
		/// Provides a means for derived classes to receive time update calls.
		/// </summary>
		/// <param name="time">The time slice that went by.</param>
		public virtual void OnTick(float time)
		{
		}

		/// <summary>
		/// Gets or sets the position of this actor.
		/// </summary>
		public virtual Vector3 Position
		{
			// Get returns the world position but set assigns a position relative to the parent
			// node; the two agree only when the parent adds no transform.
			get 
			{
				return sceneNode.WorldPosition;
			}
			set 
			{
				sceneNode.RelativePosition = value;
			}
		}

		/// <summary>
		/// Gets or sets the orientation of this actor.
		/// </summary>
		public virtual Quaternion Orientation
		{
			// As with Position, get is the world orientation and set is relative to the parent
			// node.
			get 
			{
				return sceneNode.WorldDirection;
			}
			set 
			{
				sceneNode.RelativeDirection = value;
			}
		}

		/// <summary>
		/// When called, releases ALL resources associated with me.
		/// </summary>
		public void Dispose()
		{
			// Finalization is skipped once the managed cleanup has run.
			this.Dispose(true);
			GC.SuppressFinalize(this);
		}

		private bool disposed = false;
		/// <summary>
		/// Diplomatically releases object resources.
		/// </summary>
		protected virtual void Dispose(bool disposing)
		{
			// The flag makes a repeated Dispose a no-op, so the node and mesh entity are released
			// only once.
			if (!disposed)
			{    
				if (disposing)
				{
					// manually called.  Don't handle unmanaged resources.
					this.sceneNode.DestroySelf();
					this.sceneManager.RemoveMeshEntity(sceneObject);
				}
			}
			// The flag is also set when disposing is false, a path on which nothing is released.
			disposed = true;         
		}
	}
}
