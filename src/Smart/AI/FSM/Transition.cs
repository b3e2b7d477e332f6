using System;

namespace Smart.AI.FSM
{
	/// <summary>
	/// Provides an implementation of a transition in an FSM.
	/// </summary>
	public class Transition : ITransition
	{
		/// <summary>
		/// My name.
		/// </summary>
		private string name = "";

		/// <summary>
		/// Gets my name.
		/// </summary>
		public string Name
		{
			get
			{
				return name;
			}
		}

		/// <summary>
		/// From state.
		/// </summary>
		private IState from;

		/// <summary>
		/// Gets my from-state.
		/// </summary>
		public IState From
		{
			get
			{
				return from;
			}
		}

		/// <summary>
		/// To state.
		/// </summary>
		private IState to;

		/// <summary>
		/// Gets my to-state.
		/// </summary>
		public IState To
		{
			get
			{
				return to;
			}
		}

		/// <summary>
		/// Provides programmers with a place to add behavior to a change in state.
		/// </summary>
		public TransitionActionHandler Action;

		/// <summary>
		/// Validates the pointed transition.
		/// </summary>
		public ValidateHandler ValidateFunction;

		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		/// <param name="name">The name of this instance.</param>
		/// <param name="from">From state.</param>
		/// <param name="to">To state.</param>
		public Transition(string name, IState from, IState to)
		{
			// The name is the key under which TransitionCollection stores this transition.
			this.name = name;

			// make sure they didn't pass in anything silly.
			if (from == null)
				throw new ArgumentNullException("from", "From state mustn't be null!");
			if (to == null)
				throw new ArgumentNullException("to", "To state mustn't be null!");

			// assign values
			this.from = from;
			// From and To are fixed from here on; only Action and ValidateFunction can change
			// after construction.
			this.to = to;
		}

		/// <summary>
		/// Do the transition.
		/// </summary>
		/// <returns>True if the transition completed, false validation failed.</returns>
		public bool DoTransact()
		{
			/// Check the validator.
			if (ValidateFunction != null && ValidateFunction() == false)
				return false; // validation failed.

			// first, tell the current state to exit.
			from.Exit();

			// call the action handler if it exists.
			if (Action != null)
				Action(this);

			// next, tell the new state to enter.
			to.Enter();

			// success!
			return true;
		}
	}
}
