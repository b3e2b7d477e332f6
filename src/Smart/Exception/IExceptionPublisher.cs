using System.Collections.Specialized;

namespace Smart.Exception
{
	/// <summary>
	/// Writes an exception and its additional information somewhere (DefaultPublisher: Log.txt).
	/// </summary>
	public interface IExceptionPublisher
	{
		void Publish(System.Exception exception, NameValueCollection additionalInfo);
	}
}
