/*
 * Describes one texture stage's alpha operation and its two arguments as a value type. Apply
 * writes them to the device's TextureState for that stage, and Save reads the current device
 * values back while leaving Stage unchanged.
 */
using Smart.Core;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.States
{
	/// <summary>
	/// Summary description for AlphaBlendState.
	/// </summary>
	public struct AlphaState : IState,IApply
	{
		public int Stage;
		public TextureArgument AlphaArg1;
		public TextureArgument AlphaArg2;
		public TextureOperation Operation;

		public AlphaState(int stage)
		{
			Stage = stage;
			AlphaArg1 = TextureArgument.TextureColor;
			AlphaArg2 = TextureArgument.Current;
			// Stage 0 takes alpha straight from the texture, while later stages start disabled.
			if (stage > 0)
				Operation = TextureOperation.Disable;
			else
				Operation = TextureOperation.SelectArg1;
		}

		/// <summary>
		/// Chaining to this(stage) assigns every field first, which a struct constructor requires
		/// before the given values replace the defaults.
		/// </summary>
		public AlphaState(int stage, TextureArgument arg1, 
			TextureArgument arg2, TextureOperation oper) : this(stage)
		{
			AlphaArg1 = arg1;
			AlphaArg2 = arg2;
			Operation = oper;
		}

		public void SetAll(TextureArgument arg1, TextureArgument arg2, 
			TextureOperation oper)
		{
			AlphaArg1 = arg1;
			AlphaArg2 = arg2;
			Operation = oper;
		}

		public void Save()
		{
			AlphaArg1 = RenderSystem.Device.TextureState[Stage].AlphaArgument1;
			AlphaArg2 = RenderSystem.Device.TextureState[Stage].AlphaArgument2;
			Operation = RenderSystem.Device.TextureState[Stage].AlphaOperation;
		}

		#region IState Members

		public IState Clone()
		{
			return new AlphaState(Stage, AlphaArg1, AlphaArg2, Operation);
		}

		#endregion

		#region IApply Members

		public void Apply()
		{
			RenderSystem.Device.TextureState[Stage].AlphaArgument1 = AlphaArg1;
			RenderSystem.Device.TextureState[Stage].AlphaArgument2 = AlphaArg2;
			RenderSystem.Device.TextureState[Stage].AlphaOperation = Operation;
		}
		#endregion
	}
}
