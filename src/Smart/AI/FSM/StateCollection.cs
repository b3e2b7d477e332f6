using Smart.Collections;

namespace Smart.AI.FSM
{
	/// <summary>
	/// Provides a collection for states.
	/// </summary>
	public class StateCollection : CustomCollectionBase
	{
		/// <summary>
		/// The parent state this collection belongs.
		/// </summary>
		/// <remarks>
		/// Only the collections owned by states can have a non-null parent.
		/// </remarks>
		private IState parent = null;

		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		/// <param name="parent">The parent to this collection.</param>
		public StateCollection(IState parent)
		{
			// A null parent means the collection belongs to no state; StateMachine passes null, so
			// its top-level states get no parent.
			this.parent = parent;
		}

		/// <summary>
		/// Gets a state in this collection.
		/// </summary>
		public virtual IState this[string name]
		{
			get
			{
				// The cast assumes every entry was added through Add(IState); an entry of any
				// other type throws InvalidCastException here.
				return (IState)base[name];
			}
		}

		/// <summary>
		/// Gets a state in this collection at a given index.
		/// </summary>
		public IState this[int index]
		{
			get
			{
				return (IState)base[index];
			}
		}

		/// <summary>
		/// Adds a state to this collection.
		/// </summary>
		/// <param name="state">The state to add.</param>
		public void Add(IState state)
		{
			// add the state.
			Add(state.Name, state);

			// associate it's parent.
			state.Parent = parent;
		}

		/// <summary>
		/// Removes a state from this collection.
		/// </summary>
		/// <param name="state">The state to remove.</param>
		public void Remove(IState state)
		{
			// remove the state.
			Remove(state.Name);

			// break the parent link.
			state.Parent = null;
		}
	}
}
