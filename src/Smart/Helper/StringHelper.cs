using System;
using System.IO;
using System.Text;

namespace Smart.Helper
{
	/// <summary>
	/// String 的帮助类。
	/// </summary>
	public class StringHelper
	{
		/// <summary>
		/// 删除一个字符串在本字符串中最先发现的一行。
		/// </summary>
		/// <param name="message">本字符串</param>
		/// <param name="line">需要删除的一行</param>
		/// <returns></returns>
		public static string RemoveLine(string message, string line)
		{
			int start = message.IndexOf(line);
			if( start == -1 )
				return message;
			// The search for the line end starts at the match, so everything from the match up to
			// and including the next newline is removed.
			int end = message.IndexOf(Environment.NewLine, start);
			if( end == -1 )
				return message.Remove(start, message.Length - start);

			// Note '\n' == '\r\n'
			return message.Remove(start, end - start + Environment.NewLine.Length);
		}

		public static string GuiNewLines(string message)
		{
			// A text that already uses "\r\n" would gain an extra "\r" here.
			return message.Replace("\n", Environment.NewLine);
		}

		/// <summary>
		/// Convert C String to C# String.
		/// </summary>
		/// <param name="cString"></param>
		/// <returns></returns>
		public static string Convert(byte[] cString)
		{
			int i = 0;
			// Stops at the first zero byte, or at the end of the array when there is none.
			for( ; i < cString.Length && cString[i] != 0; ++i);
			return Encoding.Default.GetString(cString, 0, i);
		}

		/// <summary>
		/// Convert a String to a stream.
		/// </summary>
		/// <param name="str"></param>
		/// <returns></returns>
		public static Stream ToStream(string str)
        {
            // The writer is not closed, since closing it would also close the stream that is
            // returned.
            StreamWriter sw = new StreamWriter( new MemoryStream() );
            sw.Write( str );
            sw.Flush();
            sw.BaseStream.Seek( 0, SeekOrigin.Begin );
            return sw.BaseStream;
        }
	}
}
