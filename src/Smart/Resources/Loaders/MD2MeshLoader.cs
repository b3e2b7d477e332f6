using System;
using System.Text;
using Smart.Graphics;
using Microsoft.DirectX;
using System.IO;
using System.Runtime.InteropServices;

using Smart.Helper;

namespace Smart.Resources.Loaders
{
	/// <summary>
	/// Summary description for MD2MeshLoader.
	/// </summary>
	public class MD2MeshLoader
	{
		private MD2MeshLoader()
		{
		}

		//The function converts an MD2_Vertex to Vector3
		//coordinates and executes scaling
		static private Microsoft.DirectX.Vector3 ConvertMD2Vertex(MD2_Vertex v, MD2_Frame frame,
			float scaleFactor)
		{
			// Decodes the byte position with the frame's Scale and Translate, scales, then rotates
			// -90 degrees about X, turning the file's up axis into the engine's. With frame scale 1,
			// translate 0 and scale 1/20, a byte value of 200 becomes 10 units.
			Microsoft.DirectX.Vector3 vertex = new Microsoft.DirectX.Vector3((v.X*frame.Scale[0]+frame.Translate[0])*scaleFactor,
				(v.Y*frame.Scale[1]+frame.Translate[1])*scaleFactor, (v.Z*frame.Scale[2]+frame.Translate[2])*scaleFactor);
			vertex.TransformCoordinate(Matrix.RotationX(-(float)(System.Math.PI/2.0)));
			return vertex;
		}

		/// <summary>
		/// Returns null when the header does not match the expected ident and version 8; callers
		/// must handle a null mesh.
		/// </summary>
		public static Mesh LoadFromFile(string fullName)
		{
			// The stream is read strictly in sequence: header, skins, texture coordinates,
			// triangles, one frame, vertices. The header offsets are not used, so reordering these
			// reads breaks the parse.
			using (FileStream file = new FileStream(ResourceManager.ResourcePath+fullName , FileMode.Open))
			{

			//Read MD2 Header
			MD2_Header header=(MD2_Header)RawSerializer.Deserialize(file, typeof(MD2_Header));

			//If file is not MD2 format
			if (header.Ident != 844121161 || header.Version != 8)
				return null;

			// MD2 meshes always get an unlit, transparent, single-unit material built here rather
			// than one from the MaterialManager.
			Material material = new Material();
			material.TextureUnits = new TextureUnit[1];
			material.TextureUnits[0] = new TextureUnit(0);
			material.UseLight = false;
			material.IsTransparent = true;
			//read the skins
			if (header.NumSkins > 0)
			{
				MD2_Skin[] skins = (MD2_Skin[])RawSerializer.DeserializeArray(file, typeof(MD2_Skin), header.NumSkins);
				// Only the first skin is used, even when the file lists several.
				material.TextureUnits[0].Name = StringHelper.Convert(skins[0].Name);
			}
			else
				material.TextureUnits[0].Name = fullName.Replace("md2", "bmp");
	
			//read the texture coordinates
			MD2_TextureCoordinate[] texCoords = (MD2_TextureCoordinate[])RawSerializer.DeserializeArray(file, typeof(MD2_TextureCoordinate), header.NumTextureCoordinates);

			//read the triangle face indices
			MD2_Triangle[] triangles = (MD2_Triangle[])RawSerializer.DeserializeArray(file, typeof(MD2_Triangle), header.NumTris);

			//read the frame information
			MD2_Frame frame=(MD2_Frame)RawSerializer.Deserialize(file, typeof(MD2_Frame));

			//read the vertices
			MD2_Vertex[] vertices = (MD2_Vertex[])RawSerializer.DeserializeArray(file, typeof(MD2_Vertex), header.NumVertices);

			// Each triangle gets three unshared vertices, so the stream length is three times the
			// triangle count and no index buffer is built.
			VertexStreamBinder asb = new VertexStreamBinder(triangles.Length*3);
			Smart.Graphics.VertexStreams.PositionStream vertexStream = (Smart.Graphics.VertexStreams.PositionStream)asb.CreateStream(typeof(Smart.Graphics.VertexStreams.PositionStream));
			Smart.Graphics.VertexStreams.TexCoordStream texCoordsStream = (Smart.Graphics.VertexStreams.TexCoordStream)asb.CreateStream(typeof(Smart.Graphics.VertexStreams.TexCoordStream));

			// Engine units per model unit, applied after the frame's Scale and Translate.
			float scaleFactor=1.0f/20.0f;

			// Reused per triangle to avoid allocating new arrays on every iteration.
			MD2_Vertex[] vs=new MD2_Vertex[3];
			MD2_TextureCoordinate[] t2=new MD2_TextureCoordinate[3];

			//create points of triangles and sets correspond setTextureCoordinates
			for (int i=0;i<triangles.Length;i++)
			{
				vs[0]=vertices[(int)triangles[i].VertexIndex[0]];
				vs[1]=vertices[(int)triangles[i].VertexIndex[1]];            
				vs[2]=vertices[(int)triangles[i].VertexIndex[2]];
		            
				// TriangleIndex holds texture-coordinate indices, not triangle indices.
				t2[0]=texCoords[(int)triangles[i].TriangleIndex[0]];
				t2[1]=texCoords[(int)triangles[i].TriangleIndex[1]];
				t2[2]=texCoords[(int)triangles[i].TriangleIndex[2]];

				//attach three points to the array of points of triangle grids

				vertexStream[i * 3] = ConvertMD2Vertex(vs[0], frame, scaleFactor);
				vertexStream[i * 3 + 1] = ConvertMD2Vertex(vs[1], frame, scaleFactor);
				vertexStream[i * 3 + 2] = ConvertMD2Vertex(vs[2], frame, scaleFactor);

				//attach texture coordinates to the array of tex coords                
				texCoordsStream[i * 3] = new Vector2((float)t2[0].S/(float)header.SkinWidth,
					(float)t2[0].T/(float)header.SkinHeight);
				// Texel coordinates are divided by the skin size to give 0 to 1 UVs; for example S
				// = 128 on a 256-wide skin gives 0.5.
				texCoordsStream[i * 3 + 1] = new Vector2((float)t2[1].S/(float)header.SkinWidth,
					(float)t2[1].T/(float)header.SkinHeight);
				texCoordsStream[i * 3 + 2] = new Vector2((float)t2[2].S/(float)header.SkinWidth,
					(float)t2[2].T/(float)header.SkinHeight);       
			}

			VertexData newVD = new VertexData(asb);
			Mesh tempMesh =  Mesh.BuildFrom(fullName, newVD, material);
			// The box is a fixed cube, 0 to 256 times the scale factor on each axis, not computed
			// from the vertices or the rotation.
			tempMesh.BoundingBox.SetByMinMaxVector(new Vector3(0,0,0), 
				new Vector3(scaleFactor*256,scaleFactor*256,scaleFactor*256));
			return tempMesh;
			}
		}

		#region Structures
		// MD2 Header
		internal struct MD2_Header
		{
			public int Ident;			// Magic Number
			public int Version;			// Version
			public int SkinWidth;		// Width of the texture
			public int SkinHeight;		// height of the texture
			public int FrameSize;		// Size in bytes of a frame
			public int NumSkins;	
			public int NumVertices;
			public int NumTextureCoordinates;
			public int NumTris;
			public int NumGLCommands;
			public int NumFrames;
			public int OffsetSkins;
			public int OffsetTextureCoordinates;
			public int OffsetTriangles;
			public int OffsetFrames;
			public int OffsetGLCommands;
			public int OffsetEnd;

			/// <summary>
			/// Unused parameter; a struct constructor must take at least one argument in C#.
			/// </summary>
			private MD2_Header(float x)
			{
				Ident = Version = SkinWidth = SkinHeight = FrameSize = 0;
				NumSkins = NumVertices = NumTextureCoordinates = NumTris = NumGLCommands = NumFrames = 0;
				OffsetSkins = OffsetTextureCoordinates = OffsetTriangles = OffsetFrames = OffsetGLCommands = OffsetEnd = 0;
			}
		}

		// Vertex
		internal struct MD2_Vertex
		{
			/// <summary>
			/// Positions are unsigned bytes, so each axis has only 256 steps.
			/// </summary>
			public byte X, Y, Z;
			public byte LightNormalIndex;

			private MD2_Vertex(float x)
			{
				LightNormalIndex = 0;
				X = Y = Z = 0;
			}
		}

		// Texture coordinate
		internal struct MD2_TextureCoordinate
		{
			public short S, T;

			private MD2_TextureCoordinate(float x)
			{
				T = 0;
				S = 0;
			}
		}

		// Animation Frame
		internal struct MD2_Frame
		{
			/// <summary>
			/// ByValArray with SizeConst gives fixed-size inline arrays so the struct marshals at
			/// its on-disk size.
			/// </summary>
			[MarshalAs(UnmanagedType.ByValArray, SizeConst=3)]
			public float[] Scale;
			[MarshalAs(UnmanagedType.ByValArray, SizeConst=3)]
			public float[] Translate;
			[MarshalAs(UnmanagedType.ByValArray, SizeConst=16)]
			public byte[] Name;

			private MD2_Frame(float x)
			{
				Scale = Translate = null;
				Name = null;
			}
		}

		// Skin
		internal struct MD2_Skin
		{
			[MarshalAs(UnmanagedType.ByValArray, SizeConst=64)]
			public byte[] Name;

			private MD2_Skin(float x)
			{
				Name = null;
			}
		}

		// Triangle
		internal struct MD2_Triangle
		{
			[MarshalAs(UnmanagedType.ByValArray, SizeConst=3)]
			public ushort[] VertexIndex;
			[MarshalAs(UnmanagedType.ByValArray, SizeConst=3)]
			public ushort[] TriangleIndex;

			private MD2_Triangle(float x)
			{
				VertexIndex = null;
				TriangleIndex = null;
			}
		}

		#endregion
	}
}
