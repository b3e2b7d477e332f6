namespace Smart.Collections
{
	/// <summary>
	/// Wraps two objects together.
	/// </summary>
	public class Pair
	{
		/// <summary>
		/// The first item.
		/// </summary>
		public object First;

		/// <summary>
		/// The seconds item.
		/// </summary>
		public object Second;

		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		public Pair(object first, object second)
		{
			// Both fields are untyped and public; callers cast them back themselves.
			First = first;
			Second = second;
		}
	}
}
