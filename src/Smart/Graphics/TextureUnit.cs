/*
 * Describes one texture stage: a texture looked up by name through TextureManager, plus alpha,
 * sampler and color-blend state objects that Apply pushes to the device. RenderSystem.SetMaterial
 * calls Apply for each unit that falls within the device's simultaneous-texture limit.
 */
using Smart.Core;
using Smart.States;
using Smart.Resources;
using Smart.Helper;

using Microsoft.DirectX.Direct3D;

namespace Smart.Graphics
{
	/// <summary>
	/// Texture unit can realize the following options
	/// ColorBlendState
	/// SamplerState
	/// </summary>
	public partial class TextureUnit:IApply
	{
		#region	common

		private int			stage;
		/// <summary>
		/// Apply reads the private colorBlendState and samplerState fields, not these public fields
		/// of the same type.
		/// </summary>
		public	ColorBlendState	ColorBlendState;
		private	ColorBlendState	colorBlendState;
		private	AlphaState		alphaState;
		public	SamplerState	SamplerState;
		private	SamplerState	samplerState;
		private Texture		texture;
		private string			name;

	
		public TextureUnit(int stage, string textureName) : this(stage)
		{		
			// Setting Name loads the texture first, so the alpha check below sees the texture for
			// that name.
			this.Name = textureName;
			
			if (TextureManager.IsTextureHasAlpha(texture)) 
			{
				colorBlendState.Operation = TextureOperation.BlendTextureAlpha;
				alphaState.Operation = TextureOperation.SelectArg1;
			}
		}

		public Texture Texture
		{
			get{ return texture; }
			// Assigning Texture directly leaves Name unchanged.
			set{ texture = value;}
		}		

		public string Name
		{
			set
			{
				name = value;
				texture = TextureManager.Instance.GetByName(name);
			}

			get
			{
				return name;
			}
		}
        #endregion

		#region SamplerState
		public void SetTextureAddress(TextureAddress t)
		{
			samplerState.SetTextureAddress(t);
		}

		public void SetFliter(TextureFilter t)
		{
			samplerState.SetFliter(t);
		}

		#endregion

		#region ColorBlendState
  
		public void SetAlphaState(TextureArgument arg1, TextureArgument arg2, TextureOperation operation)
		{
			alphaState.SetAll(arg1, arg2, operation);
		}

		public void SetColorBlend(TextureArgument arg1, TextureArgument arg2, TextureOperation operation)
		{
			colorBlendState.SetAll(arg1, arg2, operation);
		}

		#endregion

		#region Implement IApply
		public void Apply()
		{
			// The texture is bound to this unit's own stage field, not to the loop position used
			// in SetMaterial.
			RenderSystem.Device.SetTexture( stage, texture );
			
			// Apply three states
			alphaState.Apply();
			samplerState.Apply();
			colorBlendState.Apply();
		}
		#endregion
	}
}
