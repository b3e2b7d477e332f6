/*
 * A light of Direct3D's point type, placed by position and shining in all directions, with a
 * settable range and attenuation.
 */
using System;
using System.Drawing;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Lighting
{
	/// <summary>
	/// Summary description for PointLight.
	/// </summary>
	public class PointLight:LightBase
	{
		public PointLight()
		{
			realLight.Type = LightType.Point;
		}
		public void QuickSetup(Color color, Vector3 position)
		{
			SetColorQuick(color);
			realLight.Position = position;
		}

		/// <summary>
		/// Within range, Direct3D divides intensity by constant + linear*d + quadratic*d^2. For
		/// example, 1, 0.1 and 0 give half intensity at d = 10.
		/// </summary>
		public void SetAttenuation(float range, float constant, float linear, float quadratic)
		{
			realLight.Range = range;
			realLight.Attenuation0 = constant;
			realLight.Attenuation1 = linear;
			realLight.Attenuation2 = quadratic;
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
		#endregion
	}
}
