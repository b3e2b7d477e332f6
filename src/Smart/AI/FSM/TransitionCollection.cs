using Smart.Collections;

namespace Smart.AI.FSM
{
	/// <summary>
	/// Wraps a collection of transition objects.
	/// </summary>
	public class TransitionCollection : CustomCollectionBase
	{
		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		public TransitionCollection() : base()
		{
		}

		/// <summary>
		/// Gets the pointed transition.
		/// </summary>
		public new ITransition this[int index]
		{
			// 'new' hides the base int indexer so callers get ITransition without casting; through
			// a base reference the object indexer is still used.
			get
			{
				// get the raw object.
				return (ITransition)base[index];
			}
		}

		/// <summary>
		/// Gets the pointed transition.
		/// </summary>
		public ITransition this[string name]
		{
			get
			{
				// The lookup uses the Name the transition had when it was added.
				return (ITransition)base[name];
			}
		}

		/// <summary>
		/// Adds the pointed transition to this collection.
		/// </summary>
		/// <param name="trans">The instance to add.</param>
		public void Add(ITransition trans)
		{
			// add the transition.
			Add(trans.Name, trans);
		}

		/// <summary>
		/// Removes the pointed transition from this collection.
		/// </summary>
		/// <param name="trans">The instance to remove.</param>
		public void Remove(ITransition trans)
		{
			// remove the transition.
			Remove(trans.Name);
		}
	}
}
