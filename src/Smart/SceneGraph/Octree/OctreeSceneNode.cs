/*
 * Scene node that reports itself to the owning octree manager whenever its recomputed world box is
 * not empty. It also tests whether it lies in a box by using only the centre of that world box.
 */
using Smart.Math;
using Microsoft.DirectX;

namespace Smart.SceneGraph.Octree
{
	public class OctreeSceneNode : SceneNode
	{
		protected OctreeNode octant;

		public OctreeSceneNode(string name, SceneManager creator)
			: base(name, creator)
		{
		}

		/// <summary>
		/// Only the centre of this node's world box is tested, so a node larger than box can still
		/// count as inside.
		/// </summary>
		public bool IsInBox(AxisAlignedBox box)
		{
			//先求出AABB的中心
			Vector3 center = Vector3Helper.GetCenterPoint(worldAABB.Maximum, worldAABB.Minimum);
			Vector3 min = box.Minimum;
			Vector3 max = box.Maximum;

			//检测该点是否在Box内
			return Vector3Helper.IsGreaterThan(max, center) && Vector3Helper.IsSmallerThen(min, center);
		}

		public OctreeNode Octant
		{
			get { return octant; }
			set { octant = value; }
		}

		protected override void UpdateBounds()
		{
			base.UpdateBounds();

			if (!worldAABB.IsNull)
			{
				//更新树节点信息
				OctreeSceneManager octree;

				// The cast requires the node's manager to be an OctreeSceneManager; with any other
				// manager it throws InvalidCastException.
				octree = (OctreeSceneManager)manager;
				octree.UpdateOctreeNode(this);
			}
		}
	}
}
