/*
 * Holds the three vertex indices of a triangle as fields and also exposes them through an indexer
 * over 0, 1 and 2.
 */
namespace Smart.Math
{
	using System;
	
	/// <summary>
	/// 代表三角形的结构，包含三个顶点的索引。
	/// </summary>
	public struct Triangle
	{
		public ushort A;
		public ushort B;
		public ushort C;
		
		/// <summary>
		/// Maps 0, 1 and 2 onto A, B and C; any other index throws, on get and on set alike.
		/// </summary>
		public ushort this[int index]
		{
			get
			{
				switch(index)
				{
					case 0:
						return A;
					case 1:
						return B;
					case 2:
						return C;
					default:
						throw new IndexOutOfRangeException("TriangleIndex must be between 0..2");

				}
			}
			set
			{
				switch(index)
				{
					case 0:
						A = value;
						break;
					case 1:
						B = value;
						break;
					case 2:
						C = value;
						break;
					default:
						throw new IndexOutOfRangeException("TriangleIndex must be between 0..2");
				}
			}
		}

		public Triangle(ushort a, ushort b, ushort c)
		{
			A = a;
			B = b;
			C = c;
		}
	}
}
