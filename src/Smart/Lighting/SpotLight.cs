/*
 * A light of Direct3D's spot type, which needs a position, a direction and a cone; range and
 * attenuation work as for a point light.
 */
using System;
using System.Drawing;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Lighting
{
	/// <summary>
	/// Summary description for SpotLight.
	/// </summary>
	public class SpotLight:LightBase
	{
		
		public SpotLight()
		{
			realLight.Type = LightType.Spot;
		}

		public void SetAttenuation(float range, float constant, float linear, float quadratic)
		{
			realLight.Range = range;
			realLight.Attenuation0 = constant;
			realLight.Attenuation1 = linear;
			realLight.Attenuation2 = quadratic;
		}

		public void QuickSetup(Color color, Vector3 position, Vector3 direction)
		{
			SetColorQuick(color);
			realLight.Position = position;
			realLight.Direction = direction;
		}

		/// <summary>
		/// Angles are in radians, and the inner angle must not exceed the outer one. Light is full
		/// inside the inner cone and fades to zero at the outer cone, shaped by falloff (1 gives a
		/// linear fade).
		/// </summary>
		public void SetSpotlightRange(float innerAngle, float outerAngle, float falloff)
		{
			realLight.InnerConeAngle = innerAngle;
			realLight.OuterConeAngle = outerAngle;
			realLight.Falloff = falloff;
		}

		#region Properties

		public float Range
		{
			get{return realLight.Range;}
			set{realLight.Range = value;}
		}

		public Vector3 Position
		{
			get{return realLight.Position;}
			set{realLight.Position=value;}
		}

		public Vector3 Direction
		{
			get{return realLight.Direction;}
			set{realLight.Direction=value;}
		}
		#endregion
	}
}
