/*
 * Holds a billboard's position and optional size together with its BillboardGroup, plus a comparer
 * that orders billboards by distance from a camera.
 */
using System.Collections.Generic;
using Microsoft.DirectX;
using System.Collections;
 
namespace Smart.SceneGraph
{
	public class Billboard
	{
		public Vector3 Position;
		public float Width;
		public float Height;
        protected BillboardGroup parent;

        public bool haveOwnSize = false;
        public Billboard(BillboardGroup parent,
			Vector3 position, 
			float width, 
			float height)
		{
            this.haveOwnSize = true;
            Position = position;
			Width = width;
			Height = height;
            this.parent = parent;
		}

        /// <summary>
        /// Leaves Width and Height at zero and haveOwnSize false.
        /// </summary>
        public Billboard(BillboardGroup parent,
            Vector3 position)
        {
            Position = position;
            this.parent = parent;
        }
        public class BillboardSort : IComparer
        {
            private Camera camera;

            public BillboardSort(Camera c)
            {
                this.camera = c;
            }

            #region IComparer Members

            /// <summary>
            /// Compares squared distances, which give the same order as distances without a square
            /// root. It returns 1 when x is nearer, so sorting puts the farthest first: squared
            /// distances 4 and 9 give 1, placing the billboard at 9 ahead.
            /// </summary>
            public int Compare(object x, object y)
            {
                Billboard b1 = (Billboard)x;
                Billboard b2 = (Billboard)y;


                float lenB1 = Vector3.LengthSq(b1.Position - this.camera.Position);
                float lenB2 = Vector3.LengthSq(b2.Position - this.camera.Position);
                if (lenB1 == lenB2)
                    return 0;
                else
                    if (lenB1 < lenB2)
                        return 1;
                    else
                        return -1;
            }

            #endregion
        }
	}
}
