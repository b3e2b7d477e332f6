/*
 * Base name-to-object cache for the managers; each manager instance has its own table.
 */
using System.Collections;

namespace Smart.Resources
{
	public class ResourceManager
	{
		/// <summary>
		/// Relative prefix that the loaders and TextureManager put before each resource name, so
		/// paths depend on the working directory.
		/// </summary>
		public const string ResourcePath = "Resources\\";

		protected Hashtable resourceList;

		public ResourceManager()
		{
			resourceList = new Hashtable();
		}

		#region Resource Add/Remove/Find Operations

		public virtual object GetByName(string name)
		{
			if (resourceList[name] != null)
				return resourceList[name];
			else
				return null;
		}

        public virtual void ClearAll()
		{
			resourceList.Clear();
		}

        public virtual void Add(string name, object resource)
        {
            resourceList[name] = resource;
        }

        public bool IsContain(string name)
        {
            // True even when the stored value is null, unlike the null checks in GetByName.
            return resourceList.ContainsKey(name);
        }

		#endregion
	}
}
