/*
 * Converts marshalable structures to and from their raw byte layout by pinning a managed buffer
 * and letting Marshal copy between it and the structure. Sizes come from Marshal.SizeOf, so the
 * stream layout is the marshaled layout, not the managed one.
 */
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace Smart.Helper
{
	/// <summary>
	/// 可将结构序列化
	/// </summary>
	public class RawSerializer
	{
		public static object Deserialize(Stream stream, Type type)
		{
			int size = Marshal.SizeOf(type);
			byte [] buffer = new byte[size];
			// Requests the marshaled size of one structure from the current stream position.
			stream.Read(buffer, 0, size);
			GCHandle gch = GCHandle.Alloc(buffer, GCHandleType.Pinned);
			IntPtr ptr = gch.AddrOfPinnedObject();
			object result = Marshal.PtrToStructure(ptr, type);
			// The pin is released once PtrToStructure has built a separate object from the buffer.
			gch.Free();
			return result;
		}

		public static Array DeserializeArray(Stream stream, Type type, int count)
        {
            Array arr = Array.CreateInstance(type, count);
            
            // Each element is a separate read into its own pinned byte buffer, so the element type
            // itself never has to be pinned, at the cost of one call per element.
            for (int i=0; i<count; i++)
            {
                arr.SetValue(Deserialize(stream, type), i);
            }
            
            return arr;
        }

		public static Array DeserializeSimpleArray(Stream stream, Type type, int count)
		{
			int totalLength = Marshal.SizeOf(type) * count;
			byte [] buffer = new byte[totalLength];
			stream.Read(buffer, 0, totalLength);
			Array arr = Array.CreateInstance(type, count);
			// Pinning the target array requires a blittable element type; the bytes are then
			// copied straight into it, so 100 elements of a 12-byte struct take one 1200-byte
			// read.
			GCHandle gch = GCHandle.Alloc(arr, GCHandleType.Pinned);
			IntPtr ptr = gch.AddrOfPinnedObject();
			Marshal.Copy(buffer, 0, ptr, totalLength);
			gch.Free();
			return arr;
		}

		public static byte[] Serialize(object obj)
		{
			int size = Marshal.SizeOf(obj);
			byte [] buffer = new byte[size];
			GCHandle gch = GCHandle.Alloc(buffer, GCHandleType.Pinned);
			IntPtr ptr = gch.AddrOfPinnedObject();
			Marshal.StructureToPtr(obj, ptr, false);
			gch.Free();
            return buffer;
		}

		public static void Serialize(Stream stream, object obj)
		{
			int size = Marshal.SizeOf(obj);
			byte [] buffer = new byte[size];
			GCHandle gch = GCHandle.Alloc(buffer, GCHandleType.Pinned);
			IntPtr ptr = gch.AddrOfPinnedObject();
			Marshal.StructureToPtr(obj, ptr, false);
			stream.Write(buffer, 0, size);
			gch.Free();
		}

		public static byte[] SerializeArray(Array objects)
        {
            int totalLength = 0;
            // The element size comes from the first element, so the array must not be empty, and
            // every element is written with that stride.
            int size = Marshal.SizeOf(objects.GetValue(0).GetType());
            Int32 count = objects.Length;
            totalLength = size * count;

            byte [] buffer = new byte[totalLength];
			GCHandle gch = GCHandle.Alloc(buffer, GCHandleType.Pinned);
			IntPtr ptr = gch.AddrOfPinnedObject();

            for (int i=0; i<count; i++)
            {
                Marshal.StructureToPtr( objects.GetValue(i), ptr, false );
				// Element i lands at offset i times size in the buffer.
				ptr = IntPtr.Add( ptr, size );
            }
            gch.Free();
            return buffer;
        }

		public static void SerializeArray(Stream stream, Array objects)
		{
			int totalLength = 0;
			int size = Marshal.SizeOf(objects.GetValue(0).GetType());
			Int32 count = objects.Length;
			totalLength = size * count;

			byte [] buffer = new byte[totalLength];
			GCHandle gch = GCHandle.Alloc(buffer, GCHandleType.Pinned);
			IntPtr ptr = gch.AddrOfPinnedObject();

			for (int i=0; i<count; i++)
			{
				Marshal.StructureToPtr( objects.GetValue(i), ptr, false );
				ptr = IntPtr.Add( ptr, size );
			}
			stream.Write(buffer, 0, totalLength);
			gch.Free();
		}
	}
}
