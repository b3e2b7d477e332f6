/*
 * Copies raw bytes between unmanaged pointers one at a time; callers must ensure each region holds
 * its offset plus length bytes.
 */
using System;

namespace Smart.Helper
{
	public sealed class Memory
	{
		public static void Copy(IntPtr src, IntPtr dest, int length)
		{
			Copy(src, dest, 0, 0, length);
		}

		public static unsafe void Copy(IntPtr src, IntPtr dest, int srcOffset, int destOffset, int length)
		{
			byte* source = (byte*)src.ToPointer();
			byte* destination = (byte*)dest.ToPointer();
			for(int i = 0; i < length; ++i)
			{
				destination[i + destOffset] = source[i + srcOffset];
			}
		}
	}
}
