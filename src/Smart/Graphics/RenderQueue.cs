using System.Collections;

namespace Smart.Graphics
{
	/// <summary>
	/// Container for queueing up renderable objects for later export to the
	/// Renderer.
	/// </summary>
	/// <remarks>
	/// A RenderQueue allows client objects to queue batches of rendering
	/// operations in a context ready for sorting and eventual rendering.
	/// They pass renderable objects which are added to queues of objects
	/// with compatible rendering setups.
	/// To manage the multiple queues, each queue is identified by a
	/// <see cref="RenderGroupCategory"/> value.
	/// </remarks>
	public class RenderQueue
	{
		/// Group used when no group is given.
		protected RenderGroupCategory defaultGroup;
		
		/// Map of queue groups, and their priority.
		protected SortedList renderGroups = new SortedList();
		
		#region Construct and Deconstruct method
		/// <summary>
		/// Default constructor, creates the default group.
		/// </summary>
		public RenderQueue() 
		{
			defaultGroup = RenderGroupCategory.Default;
			// A SortedList keeps groups ordered by category, which sets the drawing order in
			// ProcessSingleQueue.
			renderGroups.Add(RenderGroupCategory.Default, new RenderGroup());
		}
		#endregion

		#region Methods

		/// <summary>
		/// Return the number of RenderQueueGroups managed by this RenderQueue
		/// </summary>
		public int NumRenderQueueGroups
		{
			get
			{
				return renderGroups.Count; 
			}
		}

		/// <summary>
		/// Adds a renderable object to the queue.
		/// <param name="renderable">The IRenderable object to enqueue.</param>
		/// <param name="groupID">The group in which to enqueue it.</param>
		/// </summary>
		public void AddRenderable(IRenderable renderable, RenderGroupCategory groupID)
		{
			// Find group (will create if it doesn't exist)
			RenderGroup pGroup = GetQueueGroup(groupID);

			// Add renderable to group
		    pGroup.AddRenderableItem(renderable);
		}
		
		/// <summary>
		/// AddRenderable with default RenderGroup
		/// </summary>
		/// <param name="item"></param>
		public void AddRenderable(IRenderable item)
		{
			AddRenderable(item, this.defaultGroup);
		}
		
		/// <summary>
		/// Empty the queue.
		/// </summary>
		public void Clear()
		{
			// Groups are emptied but kept, so categories created earlier survive from frame to
			// frame.
			for(int i = 0; i < renderGroups.Count; ++i)
			{
				RenderGroup pGroup = (RenderGroup)renderGroups.GetByIndex(i);
				pGroup.Clear();
			}
		}

		/// <summary> Internal access to a queue group.</summary>
		public RenderGroup GetQueueGroup(RenderGroupCategory queueID)
		{
			RenderGroup rqg = null;
			// The SortedList indexer returns null for a missing key rather than throwing, which
			// lets a new group be created on first use.
			if (renderGroups[queueID] == null)
			{
				// Insert a new group
				rqg = new RenderGroup();
				renderGroups.Add(queueID, rqg);
			}
			else
			{
				rqg = (RenderGroup)renderGroups[queueID];
			}
			
			return rqg;
		}
		
		#endregion

		#region Properties
		/// <summary>
		/// Gets/set the group used when no group is given
		/// </summary>
		public RenderGroupCategory DefaultRenderGroup
		{
		    set { defaultGroup = value; }
			get { return defaultGroup; }
		}

		#endregion 
		#region Internal Properites
		internal RenderGroup GetQueueGroupByIndex(int index)
		{
			// Index order matches key order in the SortedList, so index i and
			// GetRenderQueueGroupCategory(i) describe the same group.
			return (RenderGroup)renderGroups.GetByIndex(index); 
		}
		
		internal RenderGroupCategory GetRenderQueueGroupCategory(int index)
		{
			return (RenderGroupCategory)renderGroups.GetKey(index);
		}
		#endregion
	} // end class RenderQueue
}
