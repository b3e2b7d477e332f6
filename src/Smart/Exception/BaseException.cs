using System.Collections.Specialized;

namespace Smart.Exception
{
	/// <summary>
	/// Base of the engine's exceptions: a message and the additional information that
	/// DefaultPublisher lists under "AdditionalInformation:".
	/// </summary>
	public class BaseException : System.Exception
	{
		private NameValueCollection additionalInformation = new NameValueCollection();

		public BaseException(string message) : base(message)
		{
		}

		public NameValueCollection AdditionalInformation
		{
			get { return additionalInformation; }
		}
	}
}
