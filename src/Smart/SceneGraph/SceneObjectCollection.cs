/*
 * Typed collection of scene objects over CustomCollectionBase, reachable by index or by string
 * key. Add(SceneObject) keys each object by its Name.
 */
namespace Smart.SceneGraph
{
	public class SceneObjectCollection : Smart.Collections.CustomCollectionBase
	{
		public SceneObjectCollection()
			: base()
		{}

		public SceneObject this[int index]
		{
			get { return (SceneObject)base[index]; }
			set { base[index] = value; }
		}

		public SceneObject this[string key]
		{
			get { return (SceneObject)base[key]; }
			set { base[key] = value; }
		}

		public void Add(SceneObject item)
		{
			Add(item.Name, item);
		}

		public void Add(string key, SceneObject item)
		{
			base.Add(key, item);
		}
	}
}
