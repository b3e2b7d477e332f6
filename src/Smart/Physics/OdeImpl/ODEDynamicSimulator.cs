/*
 * Drives a physics world built on the ODE bindings and links its bodies and geoms to scene actors.
 * The factory methods build a mesh entity and an actor, then attach either a rigid body, which
 * registers itself in dynamicsList, or a bare geom recorded in staticsList. Each body or geom
 * carries its actor as UserData. Every Update runs collision, a quick step and contact cleanup,
 * then copies poses back to the dynamic actors and applies damping. CollideCallback turns touching
 * geom pairs into temporary contact joints in contactGroup, and Step empties that group once the
 * world has advanced.
 */
using Microsoft.DirectX;
using Ode;
using Smart.SceneGraph;
using Smart.Math;
using Smart.Graphics;
using Smart.Procedural;
using System.Collections;
using System;
using Smart.Terrain;
using Vector3 = Microsoft.DirectX.Vector3;
using Quaternion = Microsoft.DirectX.Quaternion;
using Geom = Smart.Math.Geom;

namespace Smart.Physics.OdeImpl
{
    /// <summary>
    /// 基于ODE实现的动力学模拟器。
    /// 体系结构:
    /// Visual Object
    /// Physical Object
    /// Mass distribute
    /// ODE Object
    /// </summary>
    public class ODEDynamicSimulator : IDynamicSimulator
    {
        /// <summary>
        /// The ODE world holds the bodies and joints; ODERigidBody reaches it through this field to
        /// create bodies.
        /// </summary>
        internal Ode.World world = new Ode.World();
        /// <summary>
        /// The hash space collects the geoms for collision; the rigid-body builders and the static
        /// factories add their geoms here.
        /// </summary>
        internal Ode.Space space = new Ode.HashSpace();
        /// <summary>
        /// The delegate is kept in a field, so the same instance is handed to Collide on every
        /// step.
        /// </summary>
        CollideHandler collideCallback;
        /// <summary>
        /// Holds the contact joints made in CollideCallback; it is emptied at the end of each Step,
        /// so a contact lasts for one step only.
        /// </summary>
        JointGroup contactGroup = new JointGroup();

        SceneManager scene;
        /// <summary>
        /// This surface is applied to every contact, whichever actors touch.
        /// </summary>
        SurfaceParameters defaultSurface = new SurfaceParameters();

        /// <summary>
        /// Actors with rigid bodies; Update iterates this list and Shutdown disposes its members.
        /// </summary>
        internal ArrayList dynamicsList = new ArrayList();
        /// <summary>
        /// Actors that have only a geom, including terrain tiles.
        /// </summary>
        internal ArrayList staticsList = new ArrayList();
        internal ArrayList jointList = new ArrayList();

        public ODEDynamicSimulator(SceneManager sceneManager)
        {
            scene = sceneManager;
            // Set default parameters of the world.
            Gravity = new Vector3(0, -10, 0);
            // Constraint force mixing and error reduction values for the whole world.
            world.CFM = 0.001f;
            world.ERP = 0.2f;
            // Bodies whose linear and angular speeds fall below 0.1 may be put to sleep; the
            // setters in ODERigidBody wake them again by setting Enabled.
            world.AutoDisableFlag = true;
            world.AutoDisableLinearThreshold = 0.1f;
            world.AutoDisableAngularThreshold = 0.1f;

            collideCallback = new CollideHandler(CollideCallback);

            // Default surface property
            defaultSurface.mode = SurfaceMode.Bounce | SurfaceMode.Approx1;
            // Friction mu is 30 and restitution is 0.3, and a contact bounces only when the impact
            // speed exceeds bounce_vel 0.03.
            defaultSurface.mu = 30.0f;
            defaultSurface.bounce = .3f;
            defaultSurface.bounce_vel = .03f;
        }

        /// <summary>
        /// 更新模拟器状态。
        /// </summary>
        public void Step(float stepsize)
        {
            // A zero step is skipped entirely, so no collision pass runs and no contacts are
            // created.
            if (stepsize == 0)
                return;
            // Detecting collision
            space.Collide(collideCallback);
            // Update
            world.QuickStep(stepsize);
            // Contacts must be created, then stepped, then removed. Emptying the group before
            // QuickStep would drop them, and leaving them would let contacts pile up across steps.
            contactGroup.Empty();
        }

        /// <summary>
        /// 从世界中获得反馈信息，更新对象状态。
        /// </summary>
        /// <param name="time">Frame time</param>
        public void Update(float time)
        {
            // Step the Dynamic System first.
            Step(time);
            // Update all dynamic actors states.
            foreach (DynamicActor a in dynamicsList)
            {
                // The pose is copied for every dynamic actor, asleep or not; the damping below
                // touches only enabled bodies.
                a.UpdateFromPhysical();
                // The cast expects every rigid body in the list to be an ODERigidBody and throws
                // otherwise.
                Body b = ((ODERigidBody)a.RigidBody).body;
                if (b.Enabled)
                { // Impl noncumulative damping.
                    // Damping scales velocity by (1 - d) once per Update rather than by elapsed
                    // time, so its effect depends on frame rate. For example, d of 0.1 keeps 0.9
                    // of the speed each frame, about 0.35 after ten frames.
                    if (a.RigidBody.AngularDamping != 0)
                    {
                        Ode.Vector3 v = b.AngularVelocity;
                        v.X *= (1 - a.RigidBody.AngularDamping);
                        v.Y *= (1 - a.RigidBody.AngularDamping);
                        v.Z *= (1 - a.RigidBody.AngularDamping);
                        b.AngularVelocity = v;
                    }
                    if (a.RigidBody.LinearDamping != 0)
                    {
                        Ode.Vector3 v = b.LinearVelocity;
                        v.X *= (1 - a.RigidBody.LinearDamping);
                        v.Y *= (1 - a.RigidBody.LinearDamping);
                        v.Z *= (1 - a.RigidBody.LinearDamping);
                        b.LinearVelocity = v;
                    }
                }
            }
        }

        /// <summary>
        /// space.Collide calls this for each pair of geoms whose bounds may overlap.
        /// </summary>
        protected virtual void CollideCallback(Ode.Geom o1, Ode.Geom o2)
        {
            Body b1 = o1.Body;
            Body b2 = o2.Body;
            // Two body-less geoms get no contacts, so such a pair is skipped before any
            // narrow-phase test.
            if (b1 == null && b2 == null)
                return;

            // At most 16 contact points are generated per pair.
            ContactGeom[] contacts = o1.Collide(o2, 16);
            if (contacts.Length > 0)
            {
                Contact[] odeContact = Contact.FromContactGeomArray(contacts);
                // Find out the two actors.
                PhysicalActor actor1 = null;
                PhysicalActor actor2 = null;
                // Dynamic actors are found through the body's UserData and static ones through the
                // geom's UserData, matching how the factories and ODERigidBody set them.
                if (b1 != null)
                    actor1 = (PhysicalActor)b1.UserData;
                else
                    actor1 = (PhysicalActor)o1.UserData;

                if (b2 != null)
                    actor2 = (PhysicalActor)b2.UserData;
                else
                    actor2 = (PhysicalActor)o2.UserData;

                // Listeners get one event per colliding pair, located at the first contact point
                // and raised before any joints are made.
                if (notifier != null)
                    notifier(actor1, actor2, ODEHelper.ConvertVector3(odeContact[0].Geom.Position));

                for (int i = 0; i < odeContact.Length; i++)
                {
                    odeContact[i].Surface = defaultSurface;

                    // Attaching to a null body joins the other body to the static environment.
                    ContactJoint c = new ContactJoint(world, contactGroup, odeContact[i]);
                    c.Attach(b1, b2);
                }
            }
        }

        /// <summary>
        /// 动力学世界中物体的重力。
        /// </summary>
        public Vector3 Gravity
        {
            get
            {
                return ODEHelper.ConvertVector3(world.GetGravity());
            }
            set
            {
                world.SetGravity(value.X, value.Y, value.Z);
            }
        }

        /// <summary>
        /// 这个模拟器所属的场景。
        /// </summary>
        public SceneManager Scene
        {
            get { return scene; }
        }

        #region Factory methods of dynamic objects.

        public IRigidBody CreateDynamicBox(DynamicActor actor,
            Vector3 size, float mass)
        {
            // The rigid body's constructor registers it with this simulator and links it to the
            // actor, so nothing more is needed here.
            return ODERigidBody.CreateBox(this, actor, size, mass);
        }

        public IRigidBody CreateDynamicSphere(DynamicActor actor,
            float radius, float mass)
        {
            return ODERigidBody.CreateSpere(this, actor, radius, mass);
        }

        public IRigidBody CreateDynamicTriMesh(DynamicActor actor,
            Geom geom, float massRadius, float mass)
        {
            // The mass distribution comes from a solid sphere of massRadius rather than from the
            // mesh triangles.
            return ODERigidBody.CreateTriMesh(this, actor, geom, massRadius, mass);
        }
        public IRigidBody CreateDynamicTriMesh(DynamicActor actor,
            Geom geom, Vector3 massSize, float mass)
        {
            // The mass distribution comes from a solid box of massSize rather than from the mesh
            // triangles.
            return ODERigidBody.CreateTriMesh(this, actor, geom, massSize, mass);
        }

        public DynamicActor CreateDynamicBox(string name, string material, string meshName,
            Vector3 size, Vector3 position, Quaternion orientation, float mass)
        {
            // A named mesh is fetched from the mesh manager; otherwise a generated box scaled to
            // size is used.
            Mesh m;
            if (meshName != null)
                m = Smart.Resources.MeshManager.Instance.GetByName(meshName);
            else
                m = MeshCreator.CreateBox(size);

            MeshEntity me = scene.CreateMeshEntity(name, m);
            if (material != null)
                me.MaterialName = material;
            // Position and orientation must be set before the rigid body is created, because its
            // constructor copies them into the ODE body.
            DynamicActor actor = new DynamicActor(scene, me, name);
            actor.Position = position;
            actor.Orientation = orientation;

            // The returned body is not kept here, since it stays reachable through
            // actor.RigidBody.
            CreateDynamicBox(actor, size, mass);

            return actor;
        }

        public DynamicActor CreateDynamicSphere(string name, string material, string meshName,
            float radius, Vector3 position, Quaternion orientation, float mass)
        {
            Mesh m;
            if (meshName != null)
                m = Smart.Resources.MeshManager.Instance.GetByName(meshName);
            else
                m = MeshCreator.CreateSphere(radius);

            MeshEntity me = scene.CreateMeshEntity(name, m);
            if (material != null)
                me.MaterialName = material;
            DynamicActor actor = new DynamicActor(scene, me, name);
            actor.Position = position;
            actor.Orientation = orientation;

            CreateDynamicSphere(actor, radius, mass);

            return actor;
        }

        public DynamicActor CreateDynamicTriMesh(string name, string material, string meshName,
            Vector3 position, Quaternion orientation, float mass)
        {
            MeshEntity me = scene.CreateMeshEntity(name, meshName);
            if (material != null)
                me.MaterialName = material;
            DynamicActor actor = new DynamicActor(scene, me, name);
            actor.Position = position;
            actor.Orientation = orientation;

            // The maximum of the entity's local bounding box is passed as the box dimensions for
            // the mass distribution.
            CreateDynamicTriMesh(actor, me.Mesh.Geom, me.LocalAABB.Maximum, mass);

            return actor;
        }
        #endregion

        #region Factory methods of static objects.
        /// <summary>
        /// A static geom has no body, so the actor's pose is written straight onto the geom.
        /// </summary>
        public void CreateStaticBox(PhysicalActor actor, Vector3 size)
        {
            // Create the geom first.
            Ode.Geom geom = new BoxGeom(space, size.X, size.Y, size.Z);
            geom.Position = ODEHelper.ConvertVector3(actor.Position);
            geom.Quaternion = ODEHelper.ConvertQuaternion(actor.Orientation);
            geom.UserData = actor;
            // Implement lets the actor's Dispose release this geom.
            actor.Implement = geom;

            staticsList.Add(actor);
        }

        public void CreateStaticSphere(PhysicalActor actor, float radius)
        {
            // Create the geom first.
            Ode.Geom geom = new SphereGeom(space, radius);
            geom.Position = ODEHelper.ConvertVector3(actor.Position);
            geom.Quaternion = ODEHelper.ConvertQuaternion(actor.Orientation);
            geom.UserData = actor;
            actor.Implement = geom;

            staticsList.Add(actor);
        }

        /// <summary>
        /// Converts the triangle data to ODE form and places the mesh at the actor's pose.
        /// </summary>
        public void CreateStaticTriMesh(PhysicalActor actor, Geom geom)
        {
            // Create the geom first.
            Ode.Geom ogeom = new TriMeshGeom(space, ODEHelper.ConvertTriMeshData(geom));
            ogeom.Position = ODEHelper.ConvertVector3(actor.Position);
            ogeom.Quaternion = ODEHelper.ConvertQuaternion(actor.Orientation);
            ogeom.UserData = actor;
            actor.Implement = ogeom;

            staticsList.Add(actor);
        }

        public PhysicalActor CreateStaticBox(string name, string meshName, string material,
            Vector3 position, Quaternion orientation, Vector3 size)
        {
            // The visible mesh is a generated box with the same size as the collision box.
            Mesh m = MeshCreator.CreateBox(size);

            MeshEntity me = scene.CreateMeshEntity(name, m);
            if (material != null)
                me.MaterialName = material;
            PhysicalActor actor = new PhysicalActor(scene, me, name);
            actor.Position = position;
            actor.Orientation = orientation;

            CreateStaticBox(actor, size);
            return actor;
        }

        public PhysicalActor CreateStaticSphere(string name, string meshName, string material,
            Vector3 position, Quaternion orientation, float radius)
        {
            Mesh m = MeshCreator.CreateSphere(radius);

            MeshEntity me = scene.CreateMeshEntity(name, m);
            if (material != null)
                me.MaterialName = material;
            PhysicalActor actor = new PhysicalActor(scene, me, name);
            actor.Position = position;
            actor.Orientation = orientation;

            CreateStaticSphere(actor, radius);
            return actor;
        }

        public PhysicalActor CreateStaticTriMesh(string name, string meshName, string material,
            Vector3 position, Quaternion orientation, Geom geom)
        {
            MeshEntity me = scene.CreateMeshEntity(name, meshName);
            if (material != null)
                me.MaterialName = material;
            PhysicalActor actor = new PhysicalActor(scene, me, name);
            actor.Position = position;
            actor.Orientation = orientation;

            // Collision uses the triangles of the mesh loaded for the entity.
            CreateStaticTriMesh(actor, me.Mesh.Geom);
            return actor;
        }
        #endregion

        #region Collision notifier

        /// <summary>
        /// Multicast delegate fired from CollideCallback; it is null when nobody listens.
        /// </summary>
        CollisionNotifier notifier;

        public event CollisionNotifier Collision
        {
            // Synchronized locks on the instance, so concurrent subscribe and unsubscribe calls
            // cannot lose handlers.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                notifier += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                notifier -= value;
            }
        }

        #endregion

        #region Lifecycle management.
        /// <summary>
        /// Only removes the actor from the bookkeeping lists; the actor's own Dispose releases the
        /// ODE objects and then calls this.
        /// </summary>
        public void Destroy(PhysicalActor actor)
        {
            if (actor.IsDynamic)
                dynamicsList.Remove(actor);
            else
                staticsList.Remove(actor);
        }
        public void Shutdown()
        {
            // Disposing an actor calls Destroy, which removes it from these lists, so copies of
            // the lists are enumerated.
            foreach (DynamicActor a in dynamicsList.ToArray())
                a.Dispose();
            foreach (PhysicalActor a in staticsList.ToArray())
                a.Dispose();
            // Actors are disposed first, while the world and its objects still exist.
            world.CloseOde();
            world.Dispose();
        }
        #endregion
        /// <summary>
        /// Each terrain tile becomes its own static trimesh geom, placed at the tile's position
        /// with no orientation set.
        /// </summary>
        public void CreateStaticTerrain(TerrainInfo terrain)
        {
            TerrainTile[,] tiles = terrain.Tiles;
            foreach (TerrainTile tile in tiles)
            {
                Ode.TriMeshGeom geom = new TriMeshGeom(space, ODEHelper.ConvertTriMeshData(tile.Geom));
                // This wraps the tile itself as the scene object.
                PhysicalActor paTile = new PhysicalActor(tile);
                geom.UserData = paTile;
                geom.Position = ODEHelper.ConvertVector3(paTile.Position);
                paTile.Implement = geom;
                staticsList.Add(paTile);
            }
        }
    }
}
