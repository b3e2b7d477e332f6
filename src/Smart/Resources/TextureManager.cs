/*
 * Loads Direct3D textures from ResourcePath on first request through TextureLoader.FromFile and
 * caches them by name.
 */
using System;
using Microsoft.DirectX.Direct3D;
using Smart.Graphics;

namespace Smart.Resources
{
	public class TextureManager : ResourceManager
	{
		#region Members

		protected static TextureManager instance;
		
		#endregion

		#region Constructor and Accessors

		internal TextureManager() : base()
		{
		}

		public static TextureManager Instance 
		{
			get
			{
				if (instance == null)
				{
					instance = new TextureManager();
				}
				return instance;
			}
		}
		
		#endregion
		
		#region Methods Handlers

		//Get texture by name
		public new Texture GetByName(string name)
		{
			//Check if texture has been loaded
			if (resourceList[name] != null)
			{
				return (Texture)resourceList[name];
			}
			//If not ... load it
			else
			{
				// Needs RenderSystem.Device to exist already; the cache key is the bare name,
				// without ResourcePath.
				Texture newTexture = TextureLoader.FromFile(
					RenderSystem.Device, 
					ResourcePath+name);

				resourceList.Add(name, newTexture);

				return newTexture;
			}
		}

        #endregion

        #region Statics Methods Handler
        public static bool IsTextureHasAlpha(Texture texture)
        {
            // Reads the format of mip level 0 and tests its enum name, so A8R8G8B8 counts as
            // having alpha while X8R8G8B8 does not.
            return ((Enum)texture.GetSurfaceLevel(0).Description.Format).
                ToString().StartsWith("A");
        }

        public override void ClearAll()
        {
            base.ClearAll();
        }

        #endregion
    }
}
