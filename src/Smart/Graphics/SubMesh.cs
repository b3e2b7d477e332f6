/*
 * Holds one piece of a Mesh: its vertex data, a back reference to the owning mesh, and a material.
 * Setting MaterialName resolves the material through MaterialManager and then records the name, so
 * the two stay in step.
 */
using Smart.Core;
using Smart.Resources;



namespace Smart.Graphics
{
	/// <summary>
	/// 网格的子网格，所有属性和方法几乎直接使用网格
	/// </summary>
	public class SubMesh : NamingObject
	{
		#region Fields
		protected Mesh parent;

		protected string materialName;
		protected Material material;

		public VertexData vertexData;
		#endregion

		#region Constructors

		public SubMesh(string name)
		{
			this.name = name;
		}

		public SubMesh(string name, VertexData vertexData, Material material)
		{
			this.name = name;
			this.vertexData = vertexData;
			this.material = material;
		}

		#endregion

		#region Properties
		public Mesh Parent
		{
			get
			{
				return parent;
			}

			set
			{
				parent = value;
			}
		}

		public string MaterialName
		{
			set
			{
				material = MaterialManager.Instance.GetByName(value);
				materialName = value;
			}
			get
			{
				return materialName;
			}
		}

		/// <summary>
		/// Read-only here; the material changes only through MaterialName or the three-argument
		/// constructor.
		/// </summary>
		public Material Material
		{
			get
			{
				return material;
			}
		}
		#endregion		
	}
}
