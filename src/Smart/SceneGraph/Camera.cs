/*
 * Keeps a first-person camera as four vectors (right, up, look, position) plus perspective
 * settings, and a keyed collection that holds several cameras. The movement and rotation calls
 * (Strafe, Fly, Walk, Pitch, Yaw, Roll, LookAt) and the Near, Far and Position setters only change
 * those values and set needReCalculate; nothing is rebuilt there. Each getter that exposes derived
 * data, and each visibility test, first calls ReCalculate. ReCalculate rebuilds the projection and
 * view matrices, re-orthonormalises the axes, refills the six frustum planes and eight corners,
 * and then clears the flag. Visibility is decided from the signed distances of points or box
 * corners to those planes.
 */
using System;
using Microsoft.DirectX;
using Smart.Collections;
using Smart.Math;

namespace Smart.SceneGraph
{
    /// <summary>
    /// Typed wrapper over CustomCollectionBase that stores cameras both by position and by string
    /// key.
    /// </summary>
    public class CameraCollection : CustomCollectionBase
    {
        public CameraCollection()
            : base()
        {
        }

        public Camera this[int index]
        {
            get { return (Camera)base[index]; }
            set { base[index] = value; }
        }

        public Camera this[string key]
        {
            get { return (Camera)base[key]; }
            set { base[key] = value; }
        }

        public void Add(Camera item)
        {
            // The camera's Name at the moment of adding becomes its key in the collection.
            Add(item.Name, item);
        }

        public void Add(string key, Camera item)
        {
            base.Add(key, item);
        }
    }

    /// <summary>
    /// 视角的摄像机
    /// </summary>
    public class Camera
    {
        /// <summary>
        /// Camera axes and position in world space. Between rebuilds they need not be unit length
        /// or mutually perpendicular: LookAt, for one, stores an unnormalised look. UpdateMatrix
        /// makes them orthonormal again.
        /// </summary>
        protected Vector3 right;    //右
        protected Vector3 up;       //上
        protected Vector3 look;     //前
        protected Vector3 position; //相机的位置
        /// <summary>
        /// Passed to Matrix.PerspectiveFovLH as the vertical field of view in radians, and halved
        /// in UpdateFrustum to give the angles of the side planes.
        /// </summary>
        protected float fieldOfView;
        /// <summary>
        /// Width divided by height, as PerspectiveFovLH expects. UpdateFrustum divides by it in
        /// float arithmetic, so zero gives infinity rather than an exception.
        /// </summary>
        protected float aspectRatio;
        protected float nearDistance;
        protected float farDistance;
        /// <summary>
        /// Both cached matrices are current only while needReCalculate is false.
        /// </summary>
        protected Matrix projectMatrix;
        protected Matrix viewMatrix;
        /// <summary>
        /// Set by each movement, rotation, Near, Far and Position change; cleared only by
        /// ReCalculate after the matrices and the frustum have been rebuilt.
        /// </summary>
        protected bool needReCalculate;

        /// <summary>
        /// Indexed by FrustumPlane. UpdateFrustum fills the six slots Near through Bottom, and
        /// FrustumPlane.None has no slot.
        /// </summary>
        protected Plane[] planes = new Plane[6];
        /// <summary>
        /// Indexed by FrustumCorner and filled by UpdateFrustum.
        /// </summary>
        protected Vector3[] corners = new Vector3[8];
        
        /// <summary>
        /// When true, Strafe and Walk move only in the horizontal XZ plane. Fly ignores this flag.
        /// </summary>
        protected bool lockMoveUp;

        protected string name;

        public string Name
        {
            get { return name; }
            set { name = value; }
        }

        public bool LockMoveUp
        {
            get { return lockMoveUp; }
            set { lockMoveUp = value; }
        }

        /// <summary>
        /// 摄像机的视景体的前剪切面
        /// </summary>
        public float Near
        {
            get { return nearDistance; }
            set
            {
                nearDistance = value;
                needReCalculate = true;
            }
        }

        /// <summary>
        /// 摄像机的视景体的后剪切面
        /// </summary>
        public float Far
        {
            get { return farDistance; }
            set
            {
                farDistance = value;
                needReCalculate = true;
            }
        }


        /// <summary>
        /// 沿右向量平移
        /// </summary>
        /// <param name="units">平移单位</param>
        public void Strafe(float units)
        {
            // Drops the Y component and renormalises, so the whole step lands on the ground plane.
            // For example, right (0.6, 0.8, 0) becomes (1, 0, 0), and Strafe(2) moves 2 units
            // along X instead of 1.2.
            if (lockMoveUp)
            {
                Vector3 tempRight = right;
                tempRight.Y = 0;
                tempRight.Normalize();
                position += units * tempRight;
            }
            else
                position += units * right;
            needReCalculate = true;
        }

        /// <summary>
        /// 沿上向量平动
        /// </summary>
        /// <param name="units"></param>
        public void Fly(float units)
        {
            // Moves along the current up axis, which tilts with Pitch and Roll.
            position += units * up;
            needReCalculate = true;
        }

        /// <summary>
        /// 前进
        /// </summary>
        /// <param name="units"></param>
        public void Walk(float units)
        {
            // Applies the same horizontal projection as Strafe to look, so the camera's height
            // stays fixed however far it is pitched.
            if (lockMoveUp)
            {
                Vector3 tempLook = look;
                tempLook.Y = 0;
                tempLook.Normalize();
                position += units * tempLook;
            }
            else
                position += units * look;
            needReCalculate = true;
        }

        public void Pitch(float angle)
        {
            // Rotates about the camera's own right axis, whereas Yaw uses the world Y axis.
            Matrix T = Matrix.RotationAxis(right, angle);
            up = Vector3.TransformCoordinate(up, T);
            if (up.Y < 0.0f)
                up.Y = 0.0f;
            else
            {
                look = Vector3.TransformCoordinate(look, T);
                needReCalculate = true;
            }
        }

        /// <summary>
        /// 绕当前三维坐标系的Y轴旋转摄像机
        /// </summary>
        /// <param name="angle"></param>
        public void Yaw(float angle)
        {
            // Turning about world Y leaves the Y components of right and look unchanged. up is not
            // rotated here; UpdateMatrix rebuilds it from look and right.
            Matrix T = Matrix.RotationAxis(new Vector3(0.0f, 1.0f, 0.0f), angle);
            right = Vector3.TransformCoordinate(right, T);
            look = Vector3.TransformCoordinate(look, T);
            needReCalculate = true;
        }

        /// <summary>
        /// 绕当前三维坐标系的Z轴旋转摄像机
        /// </summary>
        /// <param name="angle"></param>
        public void Roll(float angle)
        {
            // Only right and up turn; look, the rotation axis, is unchanged.
            Matrix T = Matrix.RotationAxis(look, angle);
            right = Vector3.TransformCoordinate(right, T);
            up = Vector3.TransformCoordinate(up, T);
            needReCalculate = true;
        }

        public void LookAt(Vector3 target)
        {
            // look becomes the unnormalised vector from position to target, and right is set
            // perpendicular to the old up and the new look. up itself is corrected later, in
            // UpdateMatrix.
            look = target - position;
            right = Vector3.Cross(up, look);

            needReCalculate = true;
        }

        /// <summary>
        /// 如果坐标系没有标准化，从新计算坐标系
        /// </summary>
        private void ReCalculate()
        {
            // The rebuild is lazy: several getters read in a row pay for one rebuild. UpdateMatrix
            // must run before UpdateFrustum, because the frustum is built from the unit axes that
            // UpdateMatrix produces.
            if (!needReCalculate)
                return;

            UpdateMatrix();
            UpdateFrustum();
            needReCalculate = false;
        }

        #region WorldTransform
        protected void UpdateMatrix()
        {
            projectMatrix = Matrix.PerspectiveFovLH(fieldOfView, aspectRatio, nearDistance, farDistance);

            //计算摄像机依附的局部坐标系，将摄像机依附的局部坐标系标准化
            up = Vector3.Cross(look, right);
            // Recomputing right from the new up makes all three axes mutually perpendicular while
            // keeping look's direction; the normalisations below then give them unit length.
            right = Vector3.Cross(up, look);
            right = Vector3.Normalize(right);
            up = Vector3.Normalize(up);
            look = Vector3.Normalize(look);
            
            // The translation row holds the camera position expressed in its own axes and negated,
            // which moves the camera to the origin. For example, position (0, 0, -10) with look
            // (0, 0, 1) gives z = 10.
            float x = -Vector3.Dot(right, position);
            float y = -Vector3.Dot(up, position);
            float z = -Vector3.Dot(look, position);

            //建立坐标转换矩阵
            viewMatrix.M11 = right.X; viewMatrix.M12 = up.X; viewMatrix.M13 = look.X; viewMatrix.M14 = 0.0f;
            // The axes fill columns rather than rows: column 1 is right, column 2 up and column 3
            // look, matching the row-vector convention Direct3D uses when transforming points.
            viewMatrix.M21 = right.Y; viewMatrix.M22 = up.Y; viewMatrix.M23 = look.Y; viewMatrix.M24 = 0.0f;
            viewMatrix.M31 = right.Z; viewMatrix.M32 = up.Z; viewMatrix.M33 = look.Z; viewMatrix.M34 = 0.0f;
            viewMatrix.M41 = x; viewMatrix.M42 = y; viewMatrix.M43 = z; viewMatrix.M44 = 1.0f;
        }

        protected void UpdateFrustum()
        {
            //计算视平面体的6个平面的方程和8个顶点
            float halfHeight = 0.0f; //按视角条件半高=0
            Vector3 position = this.position;
            position += Vector3.Multiply(look, halfHeight);

            //计算左右平面方程
            // ALPHA is the angle for the left/right planes (in RADIANS)
            // These are added slightly for overlap purposes (0.11 is a random value!)
            //半角
            float hw = fieldOfView * 0.5f + 0.11f;
            // hw sets the side planes and hh, the same half-angle divided by aspectRatio, sets the
            // top and bottom planes. For example, fieldOfView π/2 with aspect 4/3 gives about
            // 0.785 and 0.589 radians before the added constant.
            float hh = fieldOfView * 0.5f / aspectRatio + 0.11f;
            //构造一个方程
            Vector3 planeNormal = right;
            // Each side plane passes through the camera position with a normal turned from an axis
            // by the half-angle. The normal points into the frustum, so Plane.Dot is non-negative
            // for points on the inner side.
            planeNormal.TransformCoordinate(Matrix.RotationAxis(up, -hw));
            planeNormal.Normalize();
            planes[(int)FrustumPlane.Left] = Plane.FromPointNormal(position, planeNormal);

            planeNormal = -right;
            planeNormal.TransformCoordinate(Matrix.RotationAxis(up, hw));
            planeNormal.Normalize();
            planes[(int)FrustumPlane.Right] = Plane.FromPointNormal(position, planeNormal);

            planeNormal = -up;
            planeNormal.TransformCoordinate(Matrix.RotationAxis(right, -hh));
            planeNormal.Normalize();
            planes[(int)FrustumPlane.Top] = Plane.FromPointNormal(position, planeNormal);

            planeNormal = up;
            planeNormal.TransformCoordinate(Matrix.RotationAxis(right, hh));
            planeNormal.Normalize();
            planes[(int)FrustumPlane.Bottom] = Plane.FromPointNormal(position, planeNormal);

            //计算近平面，镜头方向平面方程
            Vector3 pos = Vector3.Multiply(look, nearDistance + halfHeight) + position;
            // The near and far normals (look and -look) also face inward, so a point is inside
            // only when all six plane distances are non-negative.
            planes[(int)FrustumPlane.Near] = Plane.FromPointNormal(pos, look);
            //构造远平面方程，镜头方向反向，请平面上一点
            Vector3 farPos = Vector3.Multiply(look, farDistance + halfHeight) + position;
            planes[(int)FrustumPlane.Far] = Plane.FromPointNormal(farPos, -look);

            //计算可是体平面体角点坐标

            //获得垂直半高度 等于 tan角 * 远平面到摄像机的距离
            float halfVHeight = (float)(System.Math.Tan(hw) * farDistance);
            //乘以长宽比得到水平半高度
            float halfVWidth = halfVHeight / aspectRatio;
            Vector3 V3FarRight = Vector3.Multiply(right, halfVHeight);

            Vector3 V3FarUp = Vector3.Multiply(up, halfVWidth);

            //计算出子视景体近剪切面的半宽和半高(使用相似三角形的计算方法)

            //计算近平长方形长宽的一半
            Vector3 V3NearRight = Vector3.Multiply(right, nearDistance * halfVHeight / farDistance);
            // The near half-extents are the far ones scaled by nearDistance / farDistance. With
            // near 1 and far 100, each is one hundredth of the far value.
            Vector3 V3NearUp = Vector3.Multiply(up, nearDistance * halfVWidth / farDistance);

            //近八点
            corners[(int)FrustumCorner.NearLeftDown] = pos - (V3NearRight + V3NearUp);
            corners[(int)FrustumCorner.NearLeftUp] = pos - (V3NearRight - V3NearUp);
            corners[(int)FrustumCorner.NearRightUp] = pos + (V3NearRight + V3NearUp);
            corners[(int)FrustumCorner.NearRightDown] = pos + (V3NearRight - V3NearUp);
            //远八点
            corners[(int)FrustumCorner.FarRightUp] = farPos + (V3FarRight + V3FarUp);
            corners[(int)FrustumCorner.FarLeftUp] = farPos - (V3FarRight - V3FarUp);
            corners[(int)FrustumCorner.FarLeftDown] = farPos - (V3FarRight + V3FarUp);
            corners[(int)FrustumCorner.FarRightDown] = farPos + (V3FarRight - V3FarUp);

            this.position = position;
        }

        #endregion

        #region Method
        /// <summary>
        /// This getter and the ones below run ReCalculate first, so after a move they return
        /// rebuilt, orthonormal values rather than the raw stored ones.
        /// </summary>
        public Matrix ViewMatrix
        {
            get
            {
                ReCalculate();
                return viewMatrix;
            }
        }

        public Vector3 Position
        {
            get
            {
                ReCalculate();
                return position;
            }
            set
            {
                position = value;
                needReCalculate = true;
            }
        }

        public Vector3 GetRight()
        {
            ReCalculate();
            return right;
        }

        public Vector3 GetUp()
        {
            ReCalculate();
            return up;
        }

        public Vector3 GetLook()
        {
            ReCalculate();
            return look;
        }

        public Matrix GetProjectionMatrix()
        {
            ReCalculate();
            return projectMatrix;
        }

        public void AutoUpdate()
        {

        }

        /// <summary>
        /// 测试物体的包围盒全部六面部分是否有在视界体内的
        /// </summary>
        /// <param name="box">包围盒</param>
        /// <returns>如果有则返回true</returns>
        private bool IsPartFrustumInBox(AxisAlignedBox box)
        {
            ReCalculate();
            foreach (Vector3 corner in corners)
            {
                if (box.IsContainVector(corner))
                    return true;
            }
            return false;
        }
        #endregion

        #region Visibility

        //Represents a visible corner of the frustum and provides a sequence for easy integer interpolation                
        public enum FrustumCorner
        {
            NearLeftDown,   //近左下
            NearLeftUp,     //近左上
            NearRightUp,    //近右上
            NearRightDown,  //近右下
            FarRightUp,     //远右上
            FarLeftUp,      //远左上
            FarLeftDown,    //远左下
            FarRightDown    //远右下
        }


        public enum FrustumPlane
        {
            /// <summary>
            /// Near through Bottom double as indices into planes, so these six values must stay 0
            /// to 5 and in this order; None (6) falls outside that array.
            /// </summary>
            Near,
            Far,
            Left,
            Right,
            Top,
            Bottom,
            None
        }

        public Visibility GetTargetVisibility(AxisAlignedBox box)
        {
            ReCalculate();

            //统计在邵建体内的角点个数
            int count = 0;
            // Full requires all eight box corners to pass every plane; otherwise the cheaper
            // rejection test chooses between Partial and None. For example, 3 corners inside gives
            // count 3, IsTargetVisible(box) returns true, and the result is Partial. A box that
            // straddles the frustum with no corner inside can also come out Partial.
            for (int i = 0; i < 8; i++)
            {
                if (IsTargetVisible(box.Corners[i]))
                    count++;
            }

            //物体的角点全部在视界体内
            if (count == 8)
                return Visibility.Full;

            //只有物体的部分角点在观察体内
            if (IsTargetVisible(box))
                return Visibility.Partial;

            //没有角点在观察体内
            return Visibility.None;
        }
               
       /// <summary>
       /// Rejects the box only when a single plane has all eight corners on its negative side. A
       /// box that overlaps the frustum can never be rejected that way, but a box near a frustum
       /// edge that lies outside without being wholly behind any one plane still returns true.
       /// </summary>
       public bool IsTargetVisible(AxisAlignedBox box)
       {
           ReCalculate();

           foreach (Plane plane in planes)
           {
               // If all corners are on the negative side of ANY of the frustum planes...
               // A rapid exclusion test based on normalised half-space testing, quick with no branching. 
               
               if (plane.Dot(box.Corners[0]) < 0.0f &&
                   plane.Dot(box.Corners[1]) < 0.0f &&
                   plane.Dot(box.Corners[2]) < 0.0f &&
                   plane.Dot(box.Corners[3]) < 0.0f &&
                   plane.Dot(box.Corners[4]) < 0.0f &&
                   plane.Dot(box.Corners[5]) < 0.0f &&
                   plane.Dot(box.Corners[6]) < 0.0f &&
                   plane.Dot(box.Corners[7]) < 0.0f)
                   return false;
           }
           return true;
       }

       /// <summary>
       /// Inside means a signed distance of zero or more to all six planes, so a point lying
       /// exactly on a plane counts as visible.
       /// </summary>
       public bool IsTargetVisible(Vector3 v)
       {
           ReCalculate();

           for (int i = 0; i < 6; i++)
           {
               if (planes[i].Dot(v) < 0)
                   return false;
           }
           return true;
       }
       

        #endregion   
    }
}
