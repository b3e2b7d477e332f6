using System;
using System.Collections;

using Smart.SceneGraph;

namespace Smart.Graphics
{
	/// <summary>
	/// A RenderGroup contains sorted groups of rendering.
	/// </summary>
	public class RenderGroup
	{
		protected internal ArrayList transparentList = new ArrayList();
		protected internal ArrayList solidList = new ArrayList();
		
		#region Construct and Destory Method
		public RenderGroup()
		{
		}
		#endregion

		#region Methods
		/// <summary>
		/// Add a IRenderable to the list by the list type.
		/// </summary>
		/// <param name="item"></param>
		public void AddRenderableItem(IRenderable item)
		{
			// Items are split only by the material's transparency flag, so the item's Material
			// must be non-null.
			if(!item.Material.IsTransparent)
				solidList.Add(item);
			else
				transparentList.Add(item);
		}
		
		/// <summary>
		/// Clears the lists.
		/// </summary>
		public void Clear()
		{
			transparentList.Clear();
			solidList.Clear();
		}
		
		/// <summary>
		/// Sort the Group by the camera.
		/// </summary>
		/// <param name="c"></param>
		public void SortByCamera(Camera c)
		{
			// Transparent items need the camera for depth; solid items sort by material alone,
			// which groups equal materials so SetMaterial can skip repeated state changes.
			transparentList.Sort(new TransparentSort(c));
			solidList.Sort(new SolidSort());
		}
		#endregion

		#region Inteter TransparentSort
		public class TransparentSort : IComparer
		{
			// The Camera we are sorting by.		
			private Camera camera;
			public TransparentSort(Camera c)
			{
				camera = c;
			}
			
			#region IComparer Implement
			// Sort renderables first by depth, then by material.
			public int Compare(object x, object y)
			{
				IRenderable r1 = (IRenderable)x;
				IRenderable r2 = (IRenderable)y;
				// Sort by depth first.
				float d1 = r1.GetSquaredViewDepth(camera);
				float d2 = r2.GetSquaredViewDepth(camera);
				// Equal depths fall back to material hash order so items sharing a material stay
				// adjacent.
				if (d1 == d2)
				{
					// If depths are the same, sort by material (try to minimize changes).
					if (r1.Material == r2.Material)
						return 0;
					else if (r1.Material.GetHashCode() < r2.Material.GetHashCode())
						return -1;
					else
						return 1;
				}
				else
				{
					// Otherwise sort by depth.
					// Transparent objects blend over what is already drawn,
					// so we render the farthest ones first.
					if (d1 > d2)
						return -1;
					else
						return 1;
				}
			}
			#endregion
		}
		#endregion

		#region Inteter SolidSort
		public class SolidSort : IComparer
		{
			#region IComparer 成员
			public int Compare(object x, object y)
			{
				Material m1 = ((IRenderable)x).Material;
				Material m2 = ((IRenderable)y).Material;
				// Hash codes order materials, not any property of them; two distinct materials
				// with equal hashes compare as 1 both ways.
				if(m1 == m2)
					return 0;
				else if(m1.GetHashCode() < m2.GetHashCode())
					return -1;
				else
					return 1;
			}
			#endregion
			
		}
		#endregion
	}
}
