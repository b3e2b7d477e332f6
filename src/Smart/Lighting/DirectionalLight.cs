/*
 * A light of Direct3D's directional type; its direction is its only placement setting.
 */
using System;
using System.Drawing;
using Microsoft.DirectX.Direct3D;
using Microsoft.DirectX;

namespace Smart.Lighting
{
	/// <summary>
	/// Summary description for DirectionalLight.
	/// </summary>
	public class DirectionalLight:LightBase
	{
		
		public DirectionalLight()
		{
			realLight.Type = LightType.Directional;
		}

		/// <summary>
		/// Sets diffuse, specular and ambient from one color through the base class, then sets the
		/// direction.
		/// </summary>
		public void QuickSetup(Color color, Vector3 direction)
		{
			SetColorQuick(color);
			realLight.Direction = direction;
		}

		public Vector3 Direction
		{
			get{return realLight.Direction;}
			set{realLight.Direction = value;}
		}
	}
}
