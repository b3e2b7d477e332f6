using System;
using Microsoft.DirectX.Direct3D;
using Smart.Core;
using System.Drawing;

namespace Smart.Graphics
{
	/// <summary>
	/// Summary description for Material.
	/// </summary>
	public class Material:NamingObject
	{
		public Material()
		{
			SetDefaultColor();
		}

		public Material(string name) : base (name)
		{
			SetDefaultColor();
		}

		/// <summary>
		/// Set all colors to default color
		/// </summary>
		private void SetDefaultColor()
		{
			// White ambient and diffuse pass lit color through unchanged; black specular and
			// emissive add nothing.
			ColorSet.Ambient = Color.White;
			ColorSet.Diffuse = Color.White;
			ColorSet.Emissive = Color.Black;
			ColorSet.Specular = Color.Black;
		}
		
		#region Data Field
		/// <summary>
		/// A public struct field. Assign its members through ColorSet directly, because copies
		/// taken by value do not write back.
		/// </summary>
		public Microsoft.DirectX.Direct3D.Material ColorSet;
		
		/// <summary>
		/// If use z-buffer
		/// </summary>
		protected bool useZBuffer = true;

		/// <summary>
		/// We may have several pieces of data for texture eg. bump map,reflection,decal(and file!)
		/// </summary>
		public TextureUnit[] TextureUnits;

		/// <summary>
		/// Define the blending factor SOURCE
		/// </summary>
		protected Blend sourceBlendFactor = Blend.One;

		/// <summary>
		/// Define the blending factor DEST
		/// </summary>
		protected Blend destBlendFactor = Blend.Zero;
		
		/// <summary>
		/// Define of the object is config as transparent
		/// </summary>
		protected bool isTransparent = false;

		/// <summary>
		/// Cache the HASH-CODE
		/// </summary>
		protected int hashCode = 0;

		/// <summary>
		/// If use light
		/// </summary>
		protected bool useLight = true;
		#endregion

		#region Properties

		/// <summary>
		/// Depth-Buffer
		/// </summary>
		public bool UseZBuffer
		{
			get{return useZBuffer;}
			set{useZBuffer = value;}
		}

		public bool IsTransparent
		{
			get{return isTransparent;}
			set
			{
				isTransparent=value;
				// Switches to alpha blending only while the factors are still One/Zero. Custom
				// factors are kept, and clearing the flag never restores them. With source alpha
				// 0.25, the result is 0.25*src + 0.75*dest.
				if(value&&sourceBlendFactor== Blend.One && destBlendFactor == Blend.Zero)
				{
					sourceBlendFactor = Blend.SourceAlpha;
					destBlendFactor = Blend.InvSourceAlpha;
				}
			}
		}

		public Blend SourceBlendFactor
		{
			get{return sourceBlendFactor;}
			set{sourceBlendFactor = value;}
		}

		public Blend DestBlendFactor
		{
			get{return destBlendFactor;}
			set{destBlendFactor = value;}
		}

		public bool UseLight
		{
			get{return useLight;}
			set{useLight = value;}
		}
		#endregion

		public override int GetHashCode()
		{
			// Zero means not cached, so a name hashing to 0 is recomputed on every call. Later
			// renames do not change the cached value.
			if(hashCode == 0)
				hashCode = name.GetHashCode();
			
			return hashCode;
		}
	}
}
