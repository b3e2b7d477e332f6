using System;

namespace Smart.AI.FSM
{
	/// <summary>
	/// Provides an implementation of a finite-state-machine.
	/// </summary>
	public class StateMachine : StateCollection
	{
		/// <summary>
		/// Current state ptr.
		/// </summary>
		private IState current = null;

		/// <summary>
		/// Gets or sets the current state.
		/// </summary>
		public IState Current
		{
			get
			{
				return current;
			}
			set
			{
				current = value;
			}
		}

		/// <summary>
		/// Overridden.
		/// </summary>
		public override IState this[string fullName]
		{
			// Full names are dot-separated paths: "A.B.C" finds top-level state A, then A's child
			// B, then B's child C, so a path must follow the hierarchy exactly.
			get
			{
				// first, split the string into substrings.
				string[] substrs = fullName.Split('.');

				// the first substring is the name of the root state for this machine.
				IState next = base[substrs[0]];

				// now, rip throught the children of the root looking for the pointed state.
				for (int i = 1; i < substrs.Length; i++)
					next = next.Children[substrs[i]];

				// validated, return the state object.
				return next;
			}
		}

		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		public StateMachine() : base(null)
		{
		}

		/// <summary>
		/// Adds the pointed transition.
		/// </summary>
		/// <param name="transition">The transition to add.</param>
		public void AddTransition(ITransition transition)
		{
			// The transition is stored on its from-state, found by full name, so that state must
			// already be reachable from this machine.
			this[transition.From.FullName].Transitions.Add(transition);
		}

		/// <summary>
		/// Sees whether the current state can swtich to the pointed state.
		/// </summary>
		/// <param name="fullName">The state in question.</param>
		/// <returns>True if it can, else false.</returns>
		public bool CanSwitch(string fullName)
		{
			// Current must be set through Set or Current before CanSwitch, Switch or IsA is
			// called; with no current state these calls throw.
			return current.CanSwitch(this[fullName]);
		}

		/// <summary>
		/// Switches to the pointed state.
		/// </summary>
		/// <param name="fullName">The destination state.</param>
		/// <returns>The current state.</returns>
		public IState Switch(string fullName)
		{
			// set the new current state, we receive an exception if there's no way for us to current.
			current = current.Switch(this[fullName]);

			// return the current state.
			return current;
		}

		/// <summary>
		/// Sets the current state.
		/// </summary>
		/// <param name="fullName">The path to the new current state.</param>
		/// <returns>The new current state.</returns>
		public IState Set(string fullName)
		{
			// Set only assigns the state: no transition is checked and no Exit or Enter runs,
			// which suits choosing the initial state.
			current = this[fullName];
			return current;
		}

		/// <summary>
		/// Sees whether the current state is a form of the propsed state.
		/// </summary>
		/// <param name="fullName">The path to the comparing state.</param>
		/// <returns>True if the current state is a child of the comparing state.</returns>
		public bool IsA(string fullName)
		{
			return current.IsA(this[fullName]);
		}
	}
}
