/*
 * Wraps a mesh as a scene object by building one sub-entity per sub-mesh. Each sub-entity starts
 * with its sub-mesh's material and points back to this entity as parent. The local bounding box is
 * copied from the mesh once the sub-entities exist. At render time only visible sub-entities are
 * queued; the entity itself is not added.
 */
using Smart.Collections;
using Smart.Graphics;
using Microsoft.DirectX;
using Smart.Math;
using Smart.Resources;
using System.Windows.Forms;


namespace Smart.SceneGraph
{
	public class MeshEntity:SceneObject
	{
		//Mesh
		protected Mesh mesh;
		//subMeshEntityList
		protected SubMeshEntityCollection subMeshEntityList=new SubMeshEntityCollection();
		//Contructor
		public MeshEntity(string name,Mesh mesh)
		{
			this.name=name;
			this.mesh=mesh;
			
			// BuildSubEntities reads this.mesh, so the field must be assigned first; a null mesh
			// makes it throw.
			BuildSubEntities();

			//Calculate the localAABB

			localAABB=mesh.BoundingBox;


		}

		/// <summary>
		/// The mesh is looked up by name before anything is built; a null result makes
		/// BuildSubEntities throw.
		/// </summary>
		public MeshEntity(string name,string meshName)
		{
			//Get the mesh from the MeshManager
			Mesh mesh=MeshManager.Instance.GetByName(meshName);
			this.name=name;
			this.mesh=mesh;
			
			BuildSubEntities();

			//Calculate the localAABB

			localAABB=mesh.BoundingBox;

			
		}


		/// <summary>
		/// Leaves mesh null and the sub-entity list empty, so SubEntityCount is 0.
		/// </summary>
		public MeshEntity()
		{
		}

		//Indexer
		public SubMeshEntity this[int index]
		{
			get
			{
				return subMeshEntityList[index];
			}
		}

		public SubMeshEntity this[string subName]
		{
			get
			{
				return subMeshEntityList[subName];
			}
		}



		//Property
		public string MaterialName
		{
			// Overwrites the material name of every sub-entity at once; there is no getter.
			set
			{
				for (int i=0;i<subMeshEntityList.Count;i++)
					subMeshEntityList[i].MaterialName=value;
			}
		}
		
		public Mesh Mesh
		{
			get
			{
				return mesh;
			}
		}


		

	
		#region Protected Methods

		//Build the subEntities
		protected void BuildSubEntities()
		{
			//Get the mesh and then create the sub entity

			for (int i=0;i<mesh.SubMeshCount;i++)
			{
				SubMesh subMesh=mesh[i];
				//Crate
				SubMeshEntity subEntity=new SubMeshEntity();
				subEntity.Name=subMesh.Name;
				subEntity.Parent=this;
				subEntity.SubMesh=subMesh;
				//Assign the same material with the submesh
				subEntity.Material=subMesh.Material;
				subMeshEntityList.Add(subEntity);
			}
		}

		#endregion

		
		public int SubEntityCount
		{
			get
			{
				return this.subMeshEntityList.Count;
			}
		}


		#region Update Infomation in a frame

		public override void NotifyCurrentCamera(Camera camera)
		{
			
		}

		#endregion


		#region override 

		public override void UpdateRenderQueue(RenderQueue queue)
		{
			//Update the subentity

			for (int i=0;i<this.subMeshEntityList.Count;i++)

				if(this.subMeshEntityList[i].IsVisible)
					queue.AddRenderable(this.subMeshEntityList[i]);
		}
		public override AxisAlignedBox UpdatedWorldAABB
		{
			get
			{
				return base.UpdatedWorldAABB;
			}
		}

		


		#endregion
	}
}
