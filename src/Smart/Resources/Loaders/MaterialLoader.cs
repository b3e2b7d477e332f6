/*
 * Builds a Material from an XML material definition under ResourcePath. LoadFromFile reads the
 * document and passes its first material row to LoadFromRow. That method copies each flag and
 * color that is present, then builds one TextureUnit per texture-unit row through the second
 * LoadFromRow overload. Fields left empty in the XML keep whatever the Material and TextureUnit
 * constructors set.
 */
using System;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;
using Smart.Helper;

namespace Smart.Resources.Loaders
{
	/// <summary>
	/// Summary description for MaterialLoader.
	/// </summary>
	public class MaterialLoader
	{
		private static MaterialLoader instance;
		private MaterialLoader()
		{
		}
		/// <summary>
		/// Lazily creates one shared instance on first read.
		/// </summary>
		public static MaterialLoader Instance 
		{
			get
			{
				if (instance == null)
				{
					instance = new MaterialLoader();
				}
				return instance;
			}
		}

		public static Material LoadFromFile(string fullName)
		{
			MaterialDef matDef = new MaterialDef();
			matDef.ReadXml(ResourceManager.ResourcePath+fullName);
			// Only the first material row is used; any further rows in the file are ignored.
			return LoadFromRow(matDef.Material[0]);
		}

		private static Material LoadFromRow(MaterialDef.MaterialRow matRow)
		{
			Material newMat = new Material();
			newMat.Name = matRow.Name;
			if (!matRow.IsIsTransparentNull())
				newMat.IsTransparent = matRow.IsTransparent;
			if (!matRow.IsUseLightNull())
				newMat.UseLight = matRow.UseLight;
			if (!matRow.IsUseZBufferNull())
				newMat.UseZBuffer = matRow.UseZBuffer;
			// Colors are read only when lighting ends up enabled, which is after the UseLight
			// column has been applied, so an unlit material ignores any color columns.
			if (newMat.UseLight)
			{
				if (!matRow.IsAmbientColorNull())
					newMat.ColorSet.Ambient = ParseHelper.ParseColor(matRow.AmbientColor);
				if (!matRow.IsDiffuseColorNull())
					newMat.ColorSet.Diffuse = ParseHelper.ParseColor(matRow.DiffuseColor);
				if (!matRow.IsSpecularColorNull())
					newMat.ColorSet.Specular = ParseHelper.ParseColor(matRow.SpecularColor);
				if (!matRow.IsEmissiveColorNull())
					newMat.ColorSet.Emissive = ParseHelper.ParseColor(matRow.EmissiveColor);
			}
			// The row at position i becomes the unit for texture stage i, so the XML order sets
			// the stage numbers.
			newMat.TextureUnits = new TextureUnit[matRow.GetTextureUnitsRows().Length];
			for (int i=0; i<matRow.GetTextureUnitsRows().Length ; i++)
				newMat.TextureUnits[i] = LoadFromRow(i, matRow.GetTextureUnitsRows()[i]);
			return newMat;
		}

		private static TextureUnit LoadFromRow(int stage, MaterialDef.TextureUnitsRow texUnitRow)
		{
			// Each value below goes through Enum.Parse, which matches names case-sensitively and
			// throws on text it cannot match. The color blend and alpha settings are applied only
			// when their operation column is present.
			TextureUnit result = new TextureUnit(stage, texUnitRow.TextureName);
			//Color Blend
			if (!texUnitRow.IsColorBlendOperationNull())
				result.SetColorBlend((TextureArgument)Enum.Parse(typeof(TextureArgument), texUnitRow.ColorBlendArg1),
								(TextureArgument)Enum.Parse(typeof(TextureArgument), texUnitRow.ColorBlendArg2),
								(TextureOperation)Enum.Parse(typeof(TextureOperation), texUnitRow.ColorBlendOperation));
			//Alpha Blend
			if (!texUnitRow.IsAlphaOperationNull())
				result.SetAlphaState((TextureArgument)Enum.Parse(typeof(TextureArgument), texUnitRow.AlphaArg1),
								(TextureArgument)Enum.Parse(typeof(TextureArgument), texUnitRow.AlphaArg2),
								(TextureOperation)Enum.Parse(typeof(TextureOperation), texUnitRow.AlphaOperation));
			//Sampler
			if (!texUnitRow.IsAddressUNull())
				result.SamplerState.AddressU = (TextureAddress)Enum.Parse(typeof(TextureAddress), texUnitRow.AddressU);
			// Each sampler setting is optional and is set only when its column is present.
			if (!texUnitRow.IsAddressVNull())
				result.SamplerState.AddressV = (TextureAddress)Enum.Parse(typeof(TextureAddress), texUnitRow.AddressV);
			if (!texUnitRow.IsMagFilterNull())
				result.SamplerState.MagFilter = (TextureFilter)Enum.Parse(typeof(TextureFilter), texUnitRow.MagFilter);
			if (!texUnitRow.IsMinFilterNull())
				result.SamplerState.MinFilter = (TextureFilter)Enum.Parse(typeof(TextureFilter), texUnitRow.MinFilter);
			if (!texUnitRow.IsMipFilterNull())
				result.SamplerState.MipFilter = (TextureFilter)Enum.Parse(typeof(TextureFilter), texUnitRow.MipFilter);
			return result;
		}

	}
}
