using System;
using System.IO;

namespace Smart.Helper
{
	/// <summary>
	/// Tokens 对象将输入流里的材质文件，或字符串分割成 NewLine, 并且分割成 Token 顺序访问。
	/// </summary>
	public class Tokens
	{
		private string[]	tokens;
		private int			currentToken = 0;

		/// <summary>
		/// 从流中根据分隔符分析构造 Token。
		/// </summary>
		/// <param name="stream"></param>
		/// <param name="separator"></param>
		public Tokens(Stream stream, params char[] separator)
		{
			StreamReader sr		= new StreamReader(stream);
			// Line endings become "\n", so a separator of '\n' splits lines from both kinds of
			// file.
			string text			= sr.ReadToEnd().Replace("\r\n", "\n");
			tokens				= text.Split(separator);
		}

		/// <summary>
		/// 直接从字符串中根据分隔符分析构造 Token。
		/// </summary>
		/// <param name="sourceString"></param>
		/// <param name="separator"></param>
		public Tokens(string sourceString, params char[] separator)
		{
			tokens				= sourceString.Split(separator);
		}
		
		/// <summary>
		/// 向后查找，返回第一个与参数区配的 Token。
		/// </summary>
		/// <param name="token"></param>
		/// <returns>成功区配时，返回 true, 否则返回 false, CurrentToken 指向文件结尾。</returns>
		public bool Advance(string token)
		{
			// The current token is tested first, so a token already at the cursor matches without
			// the cursor moving.
			if (currentToken >= tokens.Length)
				return false;
			do
			{
				if(CurrentToken == token)
					return true;
			} while (Advance());
			return false;
		}

		public int Cursor
		{
			get
			{
				return currentToken;
			}
			set
			{
				currentToken = value;
			}
		}
		
		
		/// <summary>
		/// 前进到下一个 Token。
		/// </summary>
		/// <returns> false 如果到了文件尾，否则 true。</returns>
		public bool Advance()
		{
			++currentToken;
			// The cursor may end up one past the last token; reading CurrentToken then throws.
			return currentToken < tokens.Length;
		}

		public bool Advance(params string[] tokens)
		{
			if (currentToken >= this.tokens.Length)
				return false;
			do
			{
				foreach(string str in tokens)
					if(str == CurrentToken)
						return true;
			} while (Advance());
			return false;
		}

		/// <summary>
		/// 得到当前的 Token 串。
		/// </summary>
		public string CurrentToken
		{
			get
			{
				return tokens[currentToken];
			}
		}

		/// <summary>
		/// 得到下一个 Token 串。
		/// </summary>
		public string NextToken
		{
			get
			{
				//检测 Token 的有效性。	
				if (Advance())
					return CurrentToken;
				else
					return null;
			}
		}

		/// <summary>
		/// 清除无效 Token。
		/// </summary>
		public void CleanTokens()
		{
			System.Collections.ArrayList	tokenList = new System.Collections.ArrayList();
			
			//清除无效 Token。
			foreach (string s in tokens)
				if (s != "")
					tokenList.Add(s);

			//将有效 Token 拷贝回 Token 数组。
			tokens = (string[])tokenList.ToArray(typeof(string));
		}

		public string this[int index]
		{
			get
			{
				// Only the upper bound is checked, so a negative index still throws.
				if(index >= tokens.Length)
					return null;
				return tokens[index];
			}
		}
	}
}
