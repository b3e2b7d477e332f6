using System.Collections;
using Microsoft.DirectX;

namespace Smart.Collections
{
	/// <summary>
	/// Wraps an ArrayList to provide Vector3-specific behavior.
	/// </summary>
	public class Vector3List : ArrayList
	{
		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		public Vector3List()
		{
		}

		/// <summary>
		/// Returns the raw vector at the pointed index.
		/// </summary>
		public new Vector3 this[int index]
		{
			get
			{
				// Unboxes the stored value; an element added as anything but a Vector3 throws
				// InvalidCastException.
				return (Vector3)base[index];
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
