using System;
using System.Drawing;

using Microsoft.DirectX;

namespace Smart.Helper
{
	/// <summary>
	/// ParseHelper contains many static methods with various acceptable arguments to Parse a Color etc
	/// </summary>
	public class ParseHelper
	{
		private ParseHelper()
		{
		}

		/// <summary>
		/// 解析颜色，"r, g, b, a"
		/// </summary>
		/// <param name="s"></param>
		/// <returns></returns>
		public static Color ParseColor(string s)
		{
			// Three values give an opaque color; with four the last one is alpha, e.g.
			// "255,0,0,128" is red at half alpha.
			string[] values = s.Split( ',' );
			
			// Alpha is Optional parameter.
			if( values.Length == 3)
				return Color.FromArgb( int.Parse( values[ 0 ] ), int.Parse( values[ 1 ] ), int.Parse( values[ 2 ] ));
			else
				return Color.FromArgb( int.Parse( values[ 3 ] ), int.Parse( values[ 0 ] ), int.Parse( values[ 1 ] ), int.Parse( values[ 2 ] ));
		}

		/// <summary>
		/// The token count is not checked, so fewer than three tokens throws an index error.
		/// </summary>
		public static Vector3 ParseVector3(string source, char separator)
		{
            Vector3 v = new Vector3();
			string[] token = source.Split(separator);
			v.X = float.Parse(token[0]);
			v.Y = float.Parse(token[1]);
			v.Z = float.Parse(token[2]);

			return v;
		}
		public static Vector2 ParseVector2(string source, char separator)
		{
            Vector2 v = new Vector2();
			string[] token = source.Split(separator);
			v.X = float.Parse(token[0]);
			v.Y = float.Parse(token[1]);

			return v;
		}
		public static Vector2 ParseTexCoordYMirror(string source, char separator)
		{
            Vector2 v = new Vector2();
			string[] token = source.Split(separator);
			v.X = float.Parse(token[0]);
			// Flips V so a bottom-up texture coordinate becomes top-down, e.g. 0.25 becomes 0.75.
			v.Y = 1 - float.Parse(token[1]);

			return v;
		}

	}
}
