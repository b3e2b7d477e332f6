/*
 * Wraps an ODE body and its collision geom as the IRigidBody of a DynamicActor. The static
 * builders make a mass distribution and a geom, and the constructor creates the body, attaches the
 * geom, copies the actor's pose, links actor and body both ways and adds the actor to the
 * simulator's dynamic list. Setters that change pose or velocity, and the force and torque
 * methods, first set Enabled, so a body put to sleep by auto-disable moves again. Damping values
 * are only stored here; the simulator's Update applies them.
 */
using System;

using Ode;

using Microsoft.DirectX;

using Smart.SceneGraph;
using Smart.Math;
using Smart.Graphics;

using Vector3 = Microsoft.DirectX.Vector3;
using Quaternion = Microsoft.DirectX.Quaternion;
using Geom = Ode.Geom;

namespace Smart.Physics.OdeImpl
{
    /// <summary>
    /// 刚体代表着被模拟物体的变换矩阵信息，同时包含了一些物理性质。
    /// 通俗的来说，包含了那些构成了物体运动的属性。
    /// </summary>
    public class ODERigidBody : IRigidBody, IDisposable
    {
        /// <summary>
        /// Internal, so the simulator can reach the ODE body directly for damping.
        /// </summary>
        internal Body body;
        protected ODEDynamicSimulator world;
        /// <summary>
        /// This geom is also held in body.Geoms, which Dispose releases.
        /// </summary>
        protected Geom geom;
        /// <summary>
        /// The total mass last set through Mass, while massDistribution holds the inertia.
        /// </summary>
        protected float mass;
        protected Mass massDistribution = new Mass();
        private float linearDamping = 0.0f;
        private float angularDamping = 0.0f;

        /// <summary>
        /// 构造函数。
        /// </summary>
        /// <param name="world">这个物体所属的世界。</param>
        /// <param name="geom">和这个刚体相关的几何体。</param>
        public ODERigidBody(ODEDynamicSimulator world, DynamicActor actor, Geom geom, Mass mass)
        {
            this.world = world;
            body = new Body(world.world);
            this.geom = geom;
            // Attaching the geom makes it follow the body's pose during each step.
            body.Geoms.Add(geom);
            SetMassDistribution(mass);

            // The starting pose comes from the actor, so callers set it before construction.
            body.Position = ODEHelper.ConvertVector3(actor.Position);
            body.Quaternion = ODEHelper.ConvertQuaternion(actor.Orientation);

            // 相互引用。
            actor.RigidBody = this;
            // Implement points here, so disposing the actor disposes this body and its geoms.
            actor.Implement = this;

            // CollideCallback reads this to find the actor for a geom that has a body.
            body.UserData = actor;

            // Registering here means the simulator updates every rigid body built through this
            // constructor.
            world.dynamicsList.Add(actor);
        }

        /// <summary>
        /// 当前物体的位置。
        /// </summary>
        public Vector3 Position
        {
            get
            {
                return ODEHelper.ConvertVector3(body.Position);
            }
            set
            {
                // Waken the body up.
                body.Enabled = true;
                body.Position = ODEHelper.ConvertVector3(value);
            }// end set
        }// end Position property.

        // 当前物体的线速度。
        public Vector3 LinearVelocity
        {
            get
            {
                return ODEHelper.ConvertVector3(body.LinearVelocity);
            }
            set
            {
                // Waken the body up.
                body.Enabled = true;
                body.LinearVelocity = ODEHelper.ConvertVector3(value);
            }
        }

        // 当前物体的角速度。
        public Vector3 AngularVelocity
        {
            get
            {
                return ODEHelper.ConvertVector3(body.AngularVelocity);
            }
            set
            {
                // Waken the body up.
                body.Enabled = true;
                body.AngularVelocity = ODEHelper.ConvertVector3(value);
            }
        }

        public Quaternion Orientation
        {
            get
            {
                return ODEHelper.ConvertQuaternion(body.Quaternion);
            }
            set
            {
                // Waken the body up.
                body.Enabled = true;
                body.Quaternion = ODEHelper.ConvertQuaternion(value);
            }
        }

        /// <summary>
        /// The fraction of angular velocity removed per simulator Update; 0 turns it off.
        /// </summary>
        public float AngularDamping
        {
            get { return angularDamping; }
            set { angularDamping = value; }
        }

        /// <summary>
        /// The fraction of linear velocity removed per simulator Update; 0 turns it off.
        /// </summary>
        public float LinearDamping
        {
            get { return linearDamping; }
            set { linearDamping = value; }
        }

        /// <summary>
        /// 给这个刚体配置对齐包围盒。
        /// </summary>
        public void SetAABB(AxisAlignedBox aabb)
        {
        }

        /// <summary>
        /// 相当于给刚体加入一个角度的作用力。
        /// </summary>
        public void AddTorque(float x, float y, float z)
        {
            // Waken the body up.
            body.Enabled = true;
            // ODE accumulates the force and applies it on the next step.
            body.AddTorque(new Ode.Vector3(x, y, z));
        }

        /// <summary>
        /// 对当前的刚体施加作用力。
        /// </summary>
        public void AddForce(float x, float y, float z)
        {
            // Waken the body up.
            body.Enabled = true;
            body.AddForce(new Ode.Vector3(x, y, z));
        }

        /// <summary>
        /// 设置刚体的质量。
        /// </summary>
        public float Mass
        {
            set
            {
                // Adjust rescales the stored distribution to the new total while keeping its
                // shape, and the body then receives the rescaled mass.
                mass = value;
                massDistribution.Adjust(mass);
                body.SetMass(massDistribution);
            }
            get
            {
                return mass;
            }
        }

        /// <summary>
        /// 给刚体配置质量分布方式，可以计算得到惯性距阵。
        /// </summary>
        public void SetMassDistribution(Mass mass)
        {
            // This replaces the stored distribution, so a later Mass change rescales this one.
            this.massDistribution = mass;
            body.SetMass(mass);
        }

        /// <summary>
        /// 在物体的局部坐标前提下，对质量的中心点进行变换。
        /// </summary>
        public void MassTranslate(Vector3 v)
        {
            // Shifts the centre of mass within the stored distribution by v, in body coordinates.
            massDistribution.Translate(v.X, v.Y, v.Z);
            // Reset the mass property again!
            body.SetMass(massDistribution);
        }
        /// <summary>
        /// 设置是否会自动发呆
        /// </summary>
        public bool AutoSleep
        {
            get
            {
                // Per-body switch for the world's auto-disable thresholds.
                return body.AutoDisableFlag;
            }
            set
            {
                body.AutoDisableFlag = value;
            }
        }

        #region Builders

        /// <summary>
        /// 创建一个长方体形状的动力学物体。
        /// </summary>
        public static ODERigidBody CreateBox(ODEDynamicSimulator world, DynamicActor actor,
            Vector3 size, float mass)
        {
            Mass odeMass = new Mass();
            // SetBoxTotal spreads the total mass over a solid box with these side lengths.
            odeMass.SetBoxTotal(mass, size.X, size.Y, size.Z);

            // 创建几何体 
            Geom odeGeom = new BoxGeom(world.space, size.X, size.Y, size.Z);

            ODERigidBody rb = new ODERigidBody(world, actor, odeGeom, odeMass);
            // Setting Mass records the total in the mass field, which the constructor alone leaves
            // at zero.
            rb.Mass = mass;

            return rb;
        }
        /// <summary>
        /// 创建一个球形的动力学物体。
        /// </summary>
        public static ODERigidBody CreateSpere(ODEDynamicSimulator world, DynamicActor actor,
            float radius, float mass)
        {
            Mass odeMass = new Mass();
            // SetSphereTotal spreads the total mass over a solid sphere of this radius.
            odeMass.SetSphereTotal(mass, radius);

            // 创建几何体 
            Geom odeGeom = new SphereGeom(world.space, radius);

            ODERigidBody rb = new ODERigidBody(world, actor, odeGeom, odeMass);
            rb.Mass = mass;

            return rb;
        }

        public static ODERigidBody CreateTriMesh(ODEDynamicSimulator world, DynamicActor actor,
            Smart.Math.Geom geom, float radius, float mass)
        {
            Mass odeMass = new Mass();
            // Inertia for the mesh body is approximated by a solid sphere of the given radius.
            odeMass.SetSphereTotal(mass, radius);

            Geom odeGeom = ODEHelper.ConvertTriGeom(geom);
            // ConvertTriGeom makes a geom with no space, so it is added to the simulator's space
            // here to take part in collisions.
            world.space.Add(odeGeom);

            ODERigidBody rb = new ODERigidBody(world, actor, odeGeom, odeMass);
            rb.Mass = mass;

            return rb;
        }

        public static ODERigidBody CreateTriMesh(ODEDynamicSimulator world, DynamicActor actor,
            Smart.Math.Geom geom, Vector3 size, float mass)
        {
            Mass odeMass = new Mass();
            // Inertia for the mesh body is approximated by a solid box of the given size.
            odeMass.SetBoxTotal(mass, size.X, size.Y, size.Z);

            Geom odeGeom = ODEHelper.ConvertTriGeom(geom);
            world.space.Add(odeGeom);

            ODERigidBody rb = new ODERigidBody(world, actor, odeGeom, odeMass);
            rb.Mass = mass;

            return rb;
        }
        #endregion

        #region IDisposable Members

        private bool disposed = false;

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        protected void Dispose(bool disposing)
        {
            // The body, its geoms and the mass are released only on the disposing path; a second
            // call finds disposed set and does nothing.
            if (!disposed)
            {
                if (disposing)
                {
                    body.Dispose();
                    body.Geoms.DisposeGeoms();
                    massDistribution.Dispose();
                }
            }
            disposed = true;
        }
        #endregion
    }
}
