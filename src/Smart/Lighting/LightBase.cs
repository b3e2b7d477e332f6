/*
 * Wraps a Direct3D Light as a scene object and exposes its colors; subclasses set the light type
 * and placement on the shared realLight field. Lights put nothing in the render queue and ignore
 * camera changes.
 */
using System;
using System.Drawing;
using Smart.SceneGraph;
using Smart.Graphics;
using Microsoft.DirectX.Direct3D;

namespace Smart.Lighting
{
	/// <summary>
	/// Summary description for Light.
	/// </summary>
	public class LightBase:SceneObject
	{
		protected Light realLight; // the DX light source
		public LightBase()
		{
			realLight = new Light();
			realLight.Ambient = Color.Black;
			realLight.Diffuse = Color.White;
			realLight.Specular = Color.White;
			
			// Defaults are range 500 and attenuation 1/0/0, so intensity stays constant with
			// distance; the cone angles are pi/6 and pi/4 in radians.
			realLight.Range = 500.0f;
			realLight.Falloff = 1.0f;
			realLight.InnerConeAngle = (float)System.Math.PI/6;
			realLight.OuterConeAngle = (float)System.Math.PI/4;
			realLight.Attenuation0 = 1.0f;
			realLight.Attenuation1 = 0.0f;
			realLight.Attenuation2 = 0.0f;
		}

		public override void NotifyCurrentCamera(Camera camera)
		{
		}

		public override void UpdateRenderQueue(RenderQueue queue)
		{
		}

		public Light GetDXLight()
		{
			return realLight;
		}
		
		#region Properties

		public Color DiffuseColor
		{
			get{return realLight.Diffuse;}
			set{realLight.Diffuse=value;}
		}
		
		public Color SpecularColor
		{
			get{return realLight.Specular;}
			set{realLight.Specular=value;}
		}

		public Color AmbientColor
		{
			get{return realLight.Ambient;}
			set{realLight.Ambient=value;;}
		}
		#endregion
		
		public void SetColorQuick(Color c)
		{
			// One color drives all three terms, with specular and ambient passed to Scale with the
			// factors 0.6 and 0.4.
			realLight.Diffuse = c;
			realLight.Specular = ColorOperator.Scale(c,0.6f);
			realLight.Ambient = ColorOperator.Scale(c,0.4f);
		}

	}
}
