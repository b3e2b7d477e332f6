/*
 * Describes one texture stage's color operation and its two arguments as a value type. Apply
 * writes them to the device's TextureState for that stage, and Save copies the device's current
 * values back.
 */
using Smart.Core;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;


namespace Smart.States
{
	/// <summary>
	/// Summary description for ColorBlendState.
	/// </summary>
	public struct ColorBlendState:IState, IApply
	{
		public int Stage;
		public TextureArgument ColorArg1;
		public TextureArgument ColorArg2;
		public TextureOperation Operation;

		/// <summary>
		/// this(stage) fills every field, as a struct constructor must, before the given values
		/// replace the defaults.
		/// </summary>
		public ColorBlendState(int stage, TextureArgument arg1, 
			TextureArgument arg2, TextureOperation oper) : this(stage)
		{
			ColorArg1 = arg1;
			ColorArg2 = arg2;
			Operation = oper;
		}

		public ColorBlendState(int stage)
		{
			Stage = stage;
			ColorArg1 = TextureArgument.TextureColor;
			ColorArg2 = TextureArgument.Current;
			Operation = TextureOperation.Modulate;
			// The default modulates texture color with the previous stage's result. Stage 0 has no
			// previous result, so it modulates with the diffuse vertex color instead.
			if (stage == 0) // not multi-texture
				ColorArg2 = TextureArgument.Diffuse;
		}

		public void SetAll(TextureArgument arg1, TextureArgument arg2, 
			TextureOperation oper)
		{
			ColorArg1 = arg1;
			ColorArg2 = arg2;
			Operation = oper;
		}

		public void Save()
		{
			ColorArg1 = RenderSystem.Device.TextureState[Stage].ColorArgument1;
			ColorArg2 = RenderSystem.Device.TextureState[Stage].ColorArgument2;
			Operation = RenderSystem.Device.TextureState[Stage].ColorOperation;
		}

		#region IState Members

		public IState Clone()
		{
			return new ColorBlendState(Stage, ColorArg1, ColorArg2, Operation);
		}

		#endregion

		#region IApply Members

		public void Apply()
		{
			RenderSystem.Device.TextureState[Stage].ColorArgument1 = ColorArg1;
			RenderSystem.Device.TextureState[Stage].ColorArgument2 = ColorArg2;
			RenderSystem.Device.TextureState[Stage].ColorOperation = Operation;
		}

		#endregion
	}
}
