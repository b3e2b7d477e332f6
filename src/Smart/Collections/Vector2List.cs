using System.Collections;
using Microsoft.DirectX;

namespace Smart.Collections
{
	/// <summary>
	/// Wraps an ArrayList to provide Vector2-specific behavior.
	/// </summary>
	public class Vector2List : ArrayList
	{
		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		public Vector2List()
		{
		}

		/// <summary>
		/// Returns the RAW vector2 at the pointed index.
		/// </summary>
		public new Vector2 this[int index]
		{
			get
			{
				// Unboxes the stored value; an element added as anything but a Vector2 throws
				// InvalidCastException.
				return (Vector2)base[index];
			}
			set
			{
				// Setting boxes a copy, so changing the vector afterwards does not change the
				// list.
				base[index] = value;
			}
		}
	}
}
