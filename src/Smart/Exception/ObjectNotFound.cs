namespace Smart.Exception
{
	/// <summary>
	/// Summary description for ObjectNotFound.
	/// </summary>
	public class ObjectNotFound : BaseException
	{
		/// <summary>
		/// The message embeds objectName, and a null name is concatenated as empty text.
		/// </summary>
		public ObjectNotFound(string objectName) : base("对象" + objectName + "未找到")
		{
		}
	}
}
