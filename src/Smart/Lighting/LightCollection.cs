/*
 * A typed wrapper over CustomCollectionBase for lights, which can be looked up by position or by
 * string key.
 */
using Smart;
using Smart.Math;
using Smart.Graphics;
using Smart.Collections;

namespace Smart.Lighting
{
	/// <summary>
	/// Summary description for LightCollection.
	/// </summary>
	public class LightCollection:CustomCollectionBase
	{
		public LightCollection()
		{
		}
		public LightBase this[int index]
		{
			get{return (LightBase)base[index];}
			set{base[index]=value;}
		}

		public LightBase this[string key]
		{
			get{return (LightBase)base[key];}
			set{base[key]=value;}
		}
		
		public void Add(LightBase item)
		{
			// The light's Name becomes its key, so a light is found later under the name it had
			// when it was added.
			Add(item.Name,item);
		}

		public void Add(string key,LightBase item)
		{
			base.Add(key,item);
		}

	}
}
