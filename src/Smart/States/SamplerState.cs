/*
 * Holds addressing and filtering for one sampler stage as a value type, defaulting to mirrored
 * addressing and linear filtering. SetTextureAddress and SetFliter set related fields together.
 * Apply pushes all five settings to the device's SamplerState for the stage, and Save reads them
 * back.
 */
using Smart.Core;
using Microsoft.DirectX.Direct3D;
using Smart.Graphics;

namespace Smart.States
{
	/// <summary>
	/// Summary description for SamplerState.
	/// </summary>
	public struct SamplerState:IState,IApply
	{
		public int Stage;
		public TextureAddress AddressU;
		public TextureAddress AddressV;
		public TextureFilter MagFilter;
		public TextureFilter MinFilter;
		public TextureFilter MipFilter;

		public SamplerState(int stage)
		{
			Stage = stage;
			AddressU = TextureAddress.Mirror;
			AddressV = TextureAddress.Mirror;
			MagFilter = TextureFilter.Linear;
			MinFilter = TextureFilter.Linear;
			MipFilter = TextureFilter.Linear;
		}

		public void SetTextureAddress(TextureAddress t)
		{
			AddressU = t;
			AddressV = t;
		}

		/// <summary>
		/// Uses one filter for magnify, minify and mipmap lookup alike.
		/// </summary>
		public void SetFliter(TextureFilter t)
		{
			MinFilter = t;
			MagFilter = t;
			MipFilter = t;
		}

		public void Save()
		{
			AddressU = RenderSystem.Device.SamplerState[Stage].AddressU;
			AddressV = RenderSystem.Device.SamplerState[Stage].AddressV;
			MagFilter = RenderSystem.Device.SamplerState[Stage].MagFilter;
			MinFilter = RenderSystem.Device.SamplerState[Stage].MinFilter;
			MipFilter = RenderSystem.Device.SamplerState[Stage].MipFilter;
		}

		#region IState Members

		public IState Clone()
		{
			// The constructor supplies Stage and the defaults, then each field is copied over. The
			// copy is returned boxed as IState, so changes to it do not reach this value.
			SamplerState s = new SamplerState (Stage);
			s.AddressU = AddressU;
			s.AddressV = AddressV;
			s.MagFilter = MagFilter;
			s.MinFilter = MinFilter;
			s.MipFilter = MipFilter;
			return s;
		}

		#endregion

		#region IApply Members

		public void Apply()
		{
			RenderSystem.Device.SamplerState[Stage].AddressU = AddressU;
			RenderSystem.Device.SamplerState[Stage].AddressV = AddressV;
			RenderSystem.Device.SamplerState[Stage].MagFilter = MagFilter;
			RenderSystem.Device.SamplerState[Stage].MinFilter = MinFilter;
			RenderSystem.Device.SamplerState[Stage].MipFilter = MipFilter;
		}

		#endregion
	}
}
