/*
 * Caches materials by name, starting with a lit material named Default. GetByName returns a cached
 * entry, builds an unlit single-texture material for an image file name, or loads an XML
 * definition otherwise. It falls back to Default on any failure.
 */
using System;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Smart.Resources.Loaders;
using System.IO;

namespace Smart.Resources
{
	public class MaterialManager : ResourceManager
	{
		protected static MaterialManager instance;
		
		internal MaterialManager() : base()
		{
			//Add default material
			Add(CreateDefault());
		}

		#region Instance
		
		public static MaterialManager Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new MaterialManager();
				}
				return instance;
			}
		}

		#endregion

		#region Methods Handlers

		//Add material into manager resource list

		public void Add(Material material)
		{
			// Keyed by the material's own Name; the base Add overwrites an existing entry of the
			// same name.
			Add(material.Name, material);
		}

		//Get material by name
		public new Material GetByName(string name)
		{
			if ((name == null) || (name == "") || (name == "Default"))
				return Default;

			//Check if material has been loaded
			if (resourceList[name] != null)
			{
				return (Material)resourceList[name];
			}
			//If not ... load it
			else
			{
				try
				{
					// A name with no extension yields an empty string and so goes to the XML
					// loader.
					string ext = Path.GetExtension(name).ToLower();
					if (ext == ".dds"   ||
						ext == ".pfm"	||
						ext == ".hdr"	||
						ext == ".dib"	||
						ext == ".ppm"	||
						ext == ".dds"	||
						ext == ".png"	||
						ext == ".tga"	||
						ext == ".jpg"	||
						ext == ".jpeg"	||
						ext == ".bmp")
					{
						//Create material now
						Material mat = CreateFromSingleTexture(name);
						resourceList.Add(name, mat);
						return mat;
					}
					else
					{
						Material newMat = MaterialLoader.LoadFromFile(name);
						resourceList.Add(name, newMat);
						return newMat;
					}
				}
				catch (Exception)
				{
					// A failed load is not cached, so the next request for the same name tries to
					// load it again.
					return Default;
				}
			}
		}

        public override void ClearAll()
		{
			base.ClearAll ();

		}

        #endregion

        #region Properties

        public Material Default
		{
			get
			{
				// Present from construction, since the constructor adds it under the name Default;
				// after ClearAll removes it, this returns null.
				return (Material)resourceList["Default"];
			}
		}

        #endregion

        #region Tools

        private Material CreateDefault()
		{
			Material defMat = new Material("Default");
			defMat.UseLight = true;
			defMat.TextureUnits = new TextureUnit[1];
			defMat.TextureUnits[0] = new TextureUnit(0, "Default.jpg");
			return defMat;
		}

		private Material CreateFromSingleTexture(string texture)
		{
			Material newMat = new Material(texture);
			// Loading the texture here caches it in TextureManager and lets its pixel format
			// decide transparency.
			Texture t = TextureManager.Instance.GetByName(texture);

			if (TextureManager.IsTextureHasAlpha(t))
				newMat.IsTransparent = true;

			newMat.UseLight = false;
			newMat.TextureUnits = new TextureUnit[1];
			newMat.TextureUnits[0] = new TextureUnit(0, texture);
			return newMat;
		}

        #endregion
    }
}
