namespace Smart.Core
{
	/// <summary>
	/// Provides an object with a name.  If no name is chosen, it will invent one.
	/// No two named objects should have the same name.  Very useful
	/// for constructing an editor application, this object can be used to
	/// search for another object later on.
	/// </summary>
	public class NamingObject
	{
		/// <summary>
		/// The name of this object.
		/// </summary>
		protected string name;

		/// <summary>
		/// Default-constructs this object, assigning it a unique name.
		/// </summary>
		public NamingObject()
		{
			this.name = NextName;
		}

		/// <summary>
		/// A counter shared by every NamingObject that is only ever incremented, so no generated
		/// name repeats an earlier one.
		/// </summary>
		protected static int uid = 0;
		/// <summary>
		/// Constructs this object with a given name.  If a null was passed,
		/// a unique name is assigned; if a zero string was passed, we assume
		/// this object is an orphan.
		/// </summary>
		public NamingObject(string name)
		{
			// Null gets a generated name and empty gets "Orphan"; explicit names are not checked,
			// so duplicates and several orphans can exist.
			if (name == null)
				this.name = NextName;
			else if (name == "")
				this.name = "Orphan";
			else
				this.name = name;
		}

		/// <summary>
		/// Requests a new name.  This new name will be guaranteed to be
		/// unique.
		/// </summary>
		protected static string NextName
		{
			get
			{
				// Incremented before use, so the first generated name is "UnnamedObject1".
				uid++;
				return "UnnamedObject" + uid.ToString();
			}
		}

		/// <summary>
		/// Gets or sets the name of this object.
		/// </summary>
		public virtual string Name
		{
			get
			{
				return name;
			}
			set
			{
				name = value;
			}
		}
	}
}
