/*
 * Caches meshes by name and loads missing ones on first request, choosing the OBJ or MD2 loader
 * from the lower-cased file extension.
 */
using System;
using Smart.Graphics;
using Smart.Resources.Loaders;
using System.IO;
namespace Smart.Resources
{
    public class MeshManager : ResourceManager
    {
        #region Members

        protected static MeshManager instance;

        #endregion

        #region Constructor and Accessors

        internal MeshManager()
            : base()
        {
        }

        public static MeshManager Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new MeshManager();
                }
                return instance;
            }
        }

        #endregion



        #region Methods Handlers

        //Add mesh into manager resource list

        public void Add(string name, Mesh resource)
        {
            base.Add(name, resource);
        }

        public void Add(Smart.Graphics.Mesh mesh)
        {
            // Keyed by the mesh's own Name, replacing any entry of the same name.
            Add(mesh.Name, mesh);
        }

        //Get mesh by name
        public new Mesh GetByName(string name)
        {
            //Check if mesh has been loaded
            if (resourceList[name] == null)
            {

                //If not ... load it
                string ext = Path.GetExtension(name).ToLower();
                // Any other extension loads nothing, so the lookup below returns null; loader
                // exceptions are not caught here.
                switch (ext)
                {
                    case ".obj":
                        resourceList.Add(name, OBJMeshLoader.LoadFromFile(name));
                        break;
                    // MD2MeshLoader returns null for a file whose header does not match, and that
                    // null is stored under the name.
                    case ".md2":
                        resourceList.Add(name, MD2MeshLoader.LoadFromFile(name));
                        break;
                }
            }
            return (Mesh)resourceList[name];
		}

        #endregion
    }
}
