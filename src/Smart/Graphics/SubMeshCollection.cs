/*
 * Typed view over CustomCollectionBase that stores SubMesh objects under string keys and casts
 * them back on read.
 */
using Smart.Entities;
using Smart.Collections;

namespace Smart.Graphics
{
	/// <summary>
	/// 网格序列</summary>
	public class SubMeshCollection : Smart.Collections.CustomCollectionBase
	{
		public SubMeshCollection()
		{
		}

		#region Indexers
		public SubMesh this[int index]
		{
			get
			{
				return (SubMesh)base[index];
			}
			set
			{
				base[index] = value;
			}
		}		

		public SubMesh this[string key]
		{
			get
			{
				return (SubMesh)base[key];
			}
			set
			{
				base[key] = value;
			}
		}		

		#endregion
     
		#region Public Methods
		public void Add(SubMesh item)
		{
			// The submesh's own Name becomes its key, which is how the string indexer on Mesh
			// finds it.
			Add(item.Name, item);
		}

		public void Add(string key, SubMesh item)
		{
			base.Add(key, item);
		}

		#endregion 
	}
}
