/*
 * Scene-graph node holding a relative scale, orientation and position, the world values derived
 * from them, attached scene objects and child nodes. Setters and transform calls mark the node
 * dirty through NeedUpdateTransform, which calls RequestUpdate on the parent so that ancestors
 * record which child needs work; CancelUpdate withdraws that record. A later Update recomputes
 * world values from the parent, recurses into either every child or only the recorded ones, and
 * finally merges object and child boxes into worldAABB. The world getters can also recompute on
 * demand, and FullTransform caches a matrix until the world values change. SceneNodeCollection
 * stores nodes keyed by name.
 */
using System;
using System.Collections.Generic;
using Microsoft.DirectX;
using Smart.Math;
using Smart.Core;
using Smart.Graphics;

namespace Smart.SceneGraph
{
	/// <summary>
	/// 场景节点，该节点为从NamingObject继承下来，该节点中
	/// 主要存储场景节点空间变换等信息，具有树型结构，可以
	/// 存储场景对象如果场景实体等等
	/// </summary>
	public class SceneNode : NamingObject
	{
		//节点的子节点
		protected SceneNodeCollection childNodes;
		//该节点的父节点
		protected SceneNode parent;
		//该节点的子节点是否需要更新
		protected SceneNodeCollection childrenNeedUpdate;
		//父节点是否已更新通知
		protected bool isParentNotified;
		//是否需要更新所有子节点
		protected bool needAllChildUpdate;
		//所属场景管理器
		protected SceneManager manager;
		//转换到父节点
		protected bool needUpdateTransformFromParent;
		//缓冲的转化矩阵
		protected bool isCachedTransformOutOfDate;
		/// <summary>
		/// Valid only while isCachedTransformOutOfDate is false; rebuilt by UpdateTransformMatrix.
		/// </summary>
		protected Matrix cachedTransform;
		//该节点对于父节点的位置坐标
		protected Vector3 relativePosition;
		//该节点的世界坐标
		protected Vector3 worldPosition;

		/// <summary>
		/// The relative values are set by callers. The world values are derived from the parent's
		/// world values in UpdateTransformFromParent.
		/// </summary>
		protected Vector3 relativeScale;
		protected Vector3 worldScale;
		protected Quaternion relativeDirection;
		protected Quaternion worldDirection;

		/// <summary>
		/// Not updated by the setters; recomputed only in UpdateBounds.
		/// </summary>
		protected AxisAlignedBox worldAABB;
		//对象注册列表
		protected SceneObjectCollection objectList;

		public SceneManager Manager { get { return manager; } }


		/// <summary>
		/// 节点更新信息
		/// </summary>
		protected virtual void NeedUpdateTransform()
		{
			// Marks this node's world values, every child and the cached matrix for refresh. The
			// parent is asked only while isParentNotified is false; Update, CancelUpdate and the
			// Parent setter reset it, so repeated changes do not queue this node twice.
			needUpdateTransformFromParent = true;
			needAllChildUpdate = true;
			isCachedTransformOutOfDate = true;

			if (parent != null && !isParentNotified)
			{
				parent.RequestUpdate(this);
				isParentNotified = true;
			}

			// The per-child list is no longer needed because needAllChildUpdate makes Update visit
			// every child.
			childrenNeedUpdate.Clear();
		}

		/// <summary>
		/// 获得或设置节点父节点
		/// </summary>
		public SceneNode Parent
		{
			get { return parent; }
			set
			{
				parent = value;
				// Clearing the flag lets the next change notify the new parent. childNodes is not
				// touched here; AddChild and RemoveChild maintain it.
				isParentNotified = false;
			}
		}


		//尺寸
		public Vector3 RelativeScale
		{
			get { return relativeScale; }
			set
			{
				relativeScale = value;
				NeedUpdateTransform();
			}
		}
		/// <summary>
		/// 节点的全局尺寸
		/// </summary>
		public Vector3 WorldScale
		{
			get
			{
				// Recomputes on demand when the node is dirty but leaves
				// needUpdateTransformFromParent set, so Update still recomputes later.
				// WorldDirection and WorldPosition below behave the same way.
				if (needUpdateTransformFromParent)
					UpdateTransformFromParent();

				return worldScale;
			}
		}


		//方向
		public Quaternion RelativeDirection
		{
			get { return relativeDirection; }
			set
			{
				relativeDirection = value;
				NeedUpdateTransform();
			}
		}
		public Quaternion WorldDirection
		{
			get
			{
				if (needUpdateTransformFromParent)
					UpdateTransformFromParent();

				return worldDirection;
			}
		}

		//位置
		/// <summary>
		/// 设置或获得节点的位置
		/// </summary>
		public Vector3 RelativePosition
		{
			get { return relativePosition; }
			set
			{
				relativePosition = value;
				NeedUpdateTransform();
			}
		}
		public Vector3 WorldPosition
		{
			get
			{
				//如果需要更新全局坐标就先更新全局坐标，后返回
				if (needUpdateTransformFromParent)
					UpdateTransformFromParent();

				return worldPosition;
			}
		}



		/// <summary>
		/// 获得场景节点的世界轴对称边界包围盒
		/// </summary>
		public AxisAlignedBox WorldAABB
		{
			get { return worldAABB; }
		}

		protected virtual void UpdateBounds()
		{
			//将包围盒设置为Null
			worldAABB.IsNull = true;

			//根据节点上的对象列表来更新节点的包围盒
			for (int i = 0; i < objectList.Count; i++)
			{
				SceneObject sceneObject = objectList[i];
				worldAABB.Merge(sceneObject.UpdatedWorldAABB);
			}
			//根据子节点的包围盒来更新节点的包围盒
			for (int i = 0; i < childNodes.Count; i++)
			{
				SceneNode child = childNodes[i];
				worldAABB.Merge(child.WorldAABB);
			}
		}

		/// <summary>
		/// 添加Object到当前Node中
		/// </summary>
		/// <param name="sceneObject"></param>
		public void AttachObject(SceneObject sceneObject)
		{           
			// The object is keyed by its Name in objectList and told which node holds it; marking
			// the node dirty makes the next Update merge the object's bounds.
			objectList.Add(sceneObject);
			sceneObject.NotifyAttached(this);

			NeedUpdateTransform();
		}

		/// <summary>
		/// 从当前节点中移除Object
		/// </summary>
		/// <param name="sceneObject"></param>
		public void DetachObject(SceneObject sceneObject)
		{
			objectList.Remove(sceneObject);

			NeedUpdateTransform();
		}
		
		public void DetachAllObjects()
		{
			objectList.Clear();
		}

		public void AddChild(SceneNode child)
		{
			// The child is keyed by its Name. Setting Parent clears the child's notification flag,
			// and marking this node fully dirty makes Update visit the new child.
			childNodes.Add(child);
			child.Parent = this;

			NeedUpdateTransform();
		}

		public void RemoveChild(SceneNode child)
		{
			// Runs while the child is still attached, so any pending request from it is withdrawn
			// from this node and, when nothing else is pending, from the ancestors.
			CancelUpdate(child);
			
			childNodes.Remove(child);
			child.Parent = null;

			NeedUpdateTransform();
		}

		/// <summary>
		/// 根据一个Name来创建一个子节点
		/// </summary>
		/// <param name="name">子节点的Name属性</param>
		/// <returns>子节点的引用</returns>
		public SceneNode CreateChild(string name)
		{
			SceneNode child;

			// The manager creates the node; AddChild then links it and marks this node dirty.
			child = manager.CreateSceneNode(name);
			AddChild(child);

			return child;
		}

		/// <summary>
		/// 递归删除该节点下的所有子节点
		/// </summary>
		public void DestroyAllChild()
		{
			//递归删除节点
			foreach (SceneNode node in childNodes)
			{
				// Depth-first: each child's descendants go to the manager before the child itself.
				node.DestroyAllChild();
				manager.DestroySceneNode(node);
			}
			//清空节点
			childNodes.Clear();
		}

		/// <summary>
		/// 删除自己
		/// </summary>
		public void DestroySelf()
		{
			// Each child's DestroySelf calls RemoveChild on this node, so this loop walks
			// childNodes backwards. parent must be non-null here, so a root cannot destroy itself this way.
			for (int i = childNodes.Count - 1; i >= 0; i--)
				childNodes[i].DestroySelf();

			DetachAllObjects();

			parent.RemoveChild(this);
			manager.DestroySceneNode(this);
		}

		/// <summary>
		/// 通过给定的Name名称获得节点，如果找不到指定名称的节点，
		/// 抛出异常
		/// </summary>
		/// <param name="name">要查找的节点的名称属性</param>
		/// <returns>节点的引用</returns>
		public SceneNode GetChild(string name)
		{
			// After the loop, node holds either the match or the last child examined, hence the
			// second name check. With no children node stays null; both misses throw
			// ObjectNotFound.
			SceneNode node = null;

			//在子节点集合中遍历查找到指定名称的节点
			for(int i=0;i < childNodes.Count;i++)
			{
				node = childNodes[i];
				if(node.Name == name)
				{
					break;
				}
			}
			//如果没有查找到节点则抛出异常
			if(node == null || node.Name != name)
				throw new Exception.ObjectNotFound(name);
			
			//返回查找出的子节点
			return node;
		}   


		/// <summary>
		/// 如果需要更新将子节点添加到需要更新集合中记录下来，
		/// 并且调用父节点的更新函数告诉父节点如果更新之前子节点子节点
		/// 中的信息
		/// </summary>
		/// <param name="child">需要更新的子节点</param>
		public virtual void RequestUpdate(SceneNode child)
		{
			//如果需要更新所有的子节点则直接返回
			if (needAllChildUpdate)
				return;

			//弹出child添加到需要更新的集合中去
			childrenNeedUpdate.Add(child);

			//如果父节点不为Null则通知父节点更新资源，并记录已经被通知
			if (parent != null && !isParentNotified)
			{
				// Notification climbs one level per call and stops at the first ancestor that is
				// already notified or already set to update all children.
				parent.RequestUpdate(this);
				isParentNotified = true;
			}           
		}

		/// <summary>
		/// 从需要更新的节点集合中移除Child
		/// </summary>
		/// <param name="child">需要移除的需要被更新的节点</param>
		public virtual void CancelUpdate(SceneNode child)
		{
			//移除该子节点
			childrenNeedUpdate.Remove(child);

			//如果需要更新的子节点个数为0，已经有父节点，
			//并且不需要更新所有非节点，则调用父节点的更新
			//相应函数。并设置父节点已被通知为false
			if (childrenNeedUpdate.Count == 0 &&
				parent != null && !needAllChildUpdate)
			{
				// Cancellation climbs the same way notification did. Clearing isParentNotified
				// lets a later change notify the parent again.
				parent.CancelUpdate(this);
				isParentNotified = false;
			}
		}

		/// <summary>
		/// 递归更新，如果需要更新节点，则每个已经更新的子节点在更新后再
		/// 调用更新，最后节点调用UpdateBounds()
		/// </summary>
		/// <param name="updateChildren">是否更新所有的子节点</param>
		/// <param name="hasParentChanged">父节点是否有变化</param>
		public virtual void Update(bool updateChildren, bool hasParentChanged)
		{
			//如果设置为不需要更新而且不是全部更新并且父节点
			//没有变化并且不需要从父节点转换坐标则直接返回
			if (!updateChildren && !needAllChildUpdate && 
				!hasParentChanged && !needUpdateTransformFromParent)
			{
				// Nothing has changed here or above, so the whole subtree is skipped.
				return;
			}
			//如果需要从父节点转换到世界坐标，则做节点坐标变换
			if (needUpdateTransformFromParent || hasParentChanged)
			{
				// hasParentChanged forces recomputation because the parent's world values may have
				// moved even when this node's relative values did not.
				UpdateTransformFromParent();
				needUpdateTransformFromParent = false;
			}
			//如果需要更新所有child节点，则向所有的child节点发出更新信息
			if (needAllChildUpdate || hasParentChanged)
			{
				for (int i = 0; i < childNodes.Count; i++)
				{
					SceneNode child = childNodes[i];
					// Passing hasParentChanged true makes each child recompute its world values
					// too, so moving a node refreshes its entire subtree.
					child.Update(true, true);
				}
				childrenNeedUpdate.Clear();
			}
			else
			{
				for (int i = 0; i < childrenNeedUpdate.Count; i++)
				{
					SceneNode child = childrenNeedUpdate[i];
					// Only children that called RequestUpdate are visited. Passing updateChildren
					// true keeps them from returning early even when their own flags are clear, so
					// a change to one leaf visits just the chain of nodes leading to it.
					child.Update(true, false); 
				}
				childrenNeedUpdate.Clear();
			}

			// Flags are reset before UpdateBounds, which runs last so that it sees the children's
			// freshly merged boxes.
			needAllChildUpdate = false;
			isParentNotified = false;
			UpdateBounds();
		}

		public void AddToRenderQueue(Camera cam, RenderQueue queue)
		{
			//将本节点下的对象绑定当前摄像机
			for (int i = 0; i < objectList.Count; i++)
			{
				SceneObject sceneObject = objectList[i];

				// The object is given the camera before IsVisible is read, so its visibility can
				// depend on that camera.
				sceneObject.NotifyCurrentCamera(cam);

				if (sceneObject.IsVisible)
					sceneObject.UpdateRenderQueue(queue);
			}
		}

		public virtual void FindVisibleObjects(Camera camera, RenderQueue queue)
		{

		}

		/// <summary>
		/// 将该节点的坐标转换到父节点中
		/// </summary>
		protected void UpdateTransformFromParent()
		{
			//如果父节点不为Null
			if (parent != null)
			{
				//计算位置
				worldDirection = parent.WorldDirection * relativeDirection;
				// parent.WorldDirection is read through its getter, which refreshes a dirty parent
				// and, in turn, its ancestors, before parent.worldScale and parent.worldPosition
				// are read as raw fields. The relative position is rotated by the parent's world
				// orientation, combined with the parent's scale and then offset by the parent's
				// position.
				worldPosition = Vector3Helper.DotByComponent(Vector3.TransformCoordinate(relativePosition, Matrix.RotationQuaternion(parent.WorldDirection)), parent.worldScale) + parent.worldPosition;
				worldScale = Vector3Helper.DotByComponent(parent.worldScale, relativeScale);

			}//通过父节点的位置和该节点对应父节点的位置计算
			else //如果父节点为Null
			{
				//变换显示
				worldDirection = relativeDirection;
				worldPosition = relativePosition;
				worldScale = relativeScale;
			}
			isCachedTransformOutOfDate = true;
		}

		public virtual Matrix FullTransform
		{
			get
			{
				// Rebuilt lazily; UpdateTransformFromParent marks it out of date whenever the
				// world values are recomputed.
				if (isCachedTransformOutOfDate)
					UpdateTransformMatrix();

				
				return cachedTransform; 
			}
		}

		protected virtual void UpdateTransformMatrix()
		{
			// Row-vector order as used by Direct3D: scale, then rotate, then translate.
			cachedTransform = Matrix.Scaling(worldScale) * Matrix.RotationQuaternion(worldDirection) * Matrix.Translation(worldPosition);
			isCachedTransformOutOfDate = false;
		}

		public virtual void Scale(Vector3 factor)
		{
			// Combines factor with the current relative scale instead of replacing it; assign
			// RelativeScale to set an absolute value.
			relativeScale = Vector3Helper.DotByComponent(relativeScale, factor);
			NeedUpdateTransform();
		}

		public virtual void Translate(Vector3 translate)
		{
			// The offset is added in the parent's frame, without being rotated by this node's own
			// orientation.
			relativePosition += translate;
			NeedUpdateTransform();
		}

		public virtual void Rotate(float yaw,float pitch,float roll)
		{
			// Adds the rotation to the relative orientation, so repeated calls accumulate.
			relativeDirection = Quaternion.RotationYawPitchRoll(yaw, pitch, roll) * relativeDirection;
			NeedUpdateTransform();
		}
	}

	/// <summary>
	/// Typed wrapper over CustomCollectionBase; Add(SceneNode) uses the node's Name as its key.
	/// </summary>
	public class SceneNodeCollection : Smart.Collections.CustomCollectionBase
	{
		public SceneNodeCollection()
			: base()
		{
		}

		public SceneNode this[int index]
		{
			get { return (SceneNode)base[index]; }
			set { base[index] = value; }
		}

		public SceneNode this[string key]
		{
			get { return (SceneNode)base[key]; }
			set { base[key] = value; }
		}

		public void Add(SceneNode item)
		{
			Add(item.Name, item);
		}

		public void Add(string key, SceneNode item)
		{
			base.Add(key, item);
		}
	}
}
