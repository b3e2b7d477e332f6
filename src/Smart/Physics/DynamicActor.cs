/*
 * Marks a scene actor as moved by the simulator: it holds an IRigidBody and copies that body's
 * pose onto itself when asked.
 */
using Smart.SceneGraph;
namespace Smart.Physics
{
    using Smart.Physics.OdeImpl;

    using Microsoft.DirectX;

    /// <summary>
    /// 动态构建的对象。
    /// 这种对象就是那种在决定了场景组织方式后，自动计算其它的游戏对象的位置。
    /// 这种对象主要用于模拟物体运动。
    /// </summary>
    public class DynamicActor : PhysicalActor
    {
        /// <summary>
        /// Set by the ODERigidBody constructor through RigidBody; it must be non-null before
        /// UpdateFromPhysical runs.
        /// </summary>
        protected IRigidBody rigidBody;

        public DynamicActor(SceneNode parentNode, SceneObject sceneObject, string name)
            : base(parentNode, sceneObject, name)
        {
            // This flag makes the simulator's Destroy remove the actor from the dynamic list
            // rather than the static one.
            isDynamic = true;
        }

        public DynamicActor(SceneManager scene, SceneObject sceneObject, string name)
            : base(scene, sceneObject, name)
        {
            isDynamic = true;
        }

        /// <summary>
        /// 这个对象的物理属性。
        /// </summary>
        public IRigidBody RigidBody
        {
            get { return rigidBody; }
            set { rigidBody = value; }
        }

        /// <summary>
        /// 这个对象的位置，由模拟器动态计算产生。
        /// </summary>
        public virtual void UpdateFromPhysical()
        {
            // ODEDynamicSimulator.Update calls this after each step to pull the simulated pose
            // into the scene.
            Position = rigidBody.Position;
            Orientation = rigidBody.Orientation;
        }
    }
}
