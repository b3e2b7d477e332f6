/*
 * Extends the scene Actor with a physics handle and a dynamic flag. Disposing the actor releases
 * the handle and removes the actor from the simulator's lists.
 */
using Smart.Core;
using Smart.SceneGraph;
namespace Smart.Physics
{
    /// <summary>
    /// 是一个具有物理性质的活动体。
    /// ODE方面使用一个和这个类相关的类作为用户自定义属性，连同这个物体一起构成物体信息。
    /// </summary>
    public class PhysicalActor : Actor
    {
        /// <summary>
        /// Holds an ODE geom for a static actor or the ODERigidBody for a dynamic one; Dispose
        /// needs it to be set.
        /// </summary>
        public System.IDisposable Implement;
        /// <summary>
        /// DynamicActor sets this to true, and the simulator's Destroy uses it to choose a list.
        /// </summary>
        protected bool isDynamic = false;
        public PhysicalActor(SceneNode parentNode, SceneObject sceneObject, string name)
            : base(parentNode, sceneObject, name)
        {
        }

        public PhysicalActor(SceneManager sceneManager, SceneObject sceneObject, string name)
            : base(sceneManager, sceneObject, name)
        {
        }

        /// <summary>
        /// CreateStaticTerrain uses this constructor to wrap a terrain tile.
        /// </summary>
        public PhysicalActor(SceneObject sceneObject)
            : base(sceneObject)
        { }
        /// <summary>
        /// 是动态的吗？
        /// </summary>
        public bool IsDynamic
        {
            get { return isDynamic; }
            set { isDynamic = value; }
        }

        #region IDisposable Members

        private bool disposed = false;

        protected override void Dispose(bool disposing)
        {
            if (!disposed)
            {
                // The try/finally lets the base Actor dispose even if releasing the ODE object or
                // the removal throws; in that case disposed stays false.
                try
                {
                    if (disposing)
                    {
                        // 释放ODE中资源。
                        Implement.Dispose();
                        // Removes this actor from the lists of the simulator that belongs to its
                        // scene.
                        sceneManager.DynamicSimulator.Destroy(this);
                    }
                    disposed = true;
                }
                finally
                {
                    base.Dispose(disposing);
                }
            }
        }
        #endregion
    }
}
