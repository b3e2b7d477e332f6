using System;
using System.Collections;
using System.Collections.Generic;
using Smart.Graphics;
using Microsoft.DirectX;
using System.IO;
using Smart.Helper;
using Smart.Collections;
using Smart.Math;

namespace Smart.Resources.Loaders
{
	/// <summary>
	/// Summary description for OBJMeshLoader.
	/// </summary>
	public class OBJMeshLoader
	{

		public class OBJTokens : Tokens
		{
			/// <summary>
			/// Tokens are split on newlines, so each token is one OBJ line; Tokens has already
			/// turned "\r\n" into "\n".
			/// </summary>
			public OBJTokens(Stream stream) :base(stream, new char[]{'\n'})
            {

            }

			/// <summary>
			/// Empty past the last line, so every check below is false at the end of the file.
			/// </summary>
			public new string CurrentToken
			{
				get
				{
					return this[Cursor] ?? "";
				}
			}

			#region group command
            public bool CurrentIsGroup
            {
                get
                {
                    // Prefix checks include the trailing space so, for example, "vt " and "vn "
                    // are not taken as "v ".
                    return CurrentToken.StartsWith("g ");
                }
            }

            public string CurrentGroupName
            {
                get
                {
                    return CurrentToken.Remove(0, 2);
                }
            }

            #endregion

			#region face command
            public bool CurrentIsFace
            {
                get
                {
                    return CurrentToken.StartsWith("f ");
                }
            }

            public TriangleFace CurrentFace
            {
                get
                {
                    // TriangleFace is built from the text after "f "; only three corners are
                    // stored, so faces must be triangles.
                    return new TriangleFace(CurrentToken.Remove(0, 2));
                }
            } 
            #endregion

			#region material command

            public bool CurrentIsMaterial
			{
				get
				{
					return CurrentToken.StartsWith("usemtl ");
				}
			}
            public string CurrentMaterialName
            {
                get
                {
                    return CurrentToken.Remove(0, 7);
                }
            } 
            #endregion

			#region vertex command

            public bool CurrentIsVertex
			{
				get
				{
					return CurrentToken.StartsWith("v ");
				}
			}
            public Vector3 CurrentVertex
            {
                get
                {
                    return ParseHelper.ParseVector3(CurrentToken.Remove(0, 2), ' ');
                }
            } 
            #endregion

			#region vertex normal command

            public bool CurrentIsNormal
			{
				get
				{
					return CurrentToken.StartsWith("vn ");
				}
			}
            public Vector3 CurrentNormal
            {
                get
                {
                    return ParseHelper.ParseVector3(CurrentToken.Remove(0, 3), ' ');
                }
            } 
            #endregion

			#region texture coordinates command

            public bool CurrentIsTexCoord
            {
                get
                {
                    return CurrentToken.StartsWith("vt ");
                }
            }

            public Vector2 CurrentTexCoord
            {
                get
                {
                    // Mirrors the V coordinate, because OBJ maps texture Y the opposite way to
                    // this framework.
                    return ParseHelper.ParseTexCoordYMirror(CurrentToken.Remove(0, 3), ' ');
                }
            } 
			#endregion

		}

		public struct FaceVertex
		{
			public int VertexIndex;
			public int TexCoordIndex;
			public int NormalIndex;

			/// <summary>
			/// OBJ indices are 1-based; subtracting 1 stores 0-based list indices, so "1/1/1"
			/// becomes 0, 0, 0.
			/// </summary>
			public FaceVertex(int vertexIndex, int texCoordIndex, int normalIndex)
			{
                VertexIndex = vertexIndex - 1;
                TexCoordIndex = texCoordIndex - 1;
                NormalIndex = normalIndex - 1;
			}

		}

		public struct TriangleFace
		{
			public OBJMeshLoader.FaceVertex A, B, C;

			/// <summary>
			/// Reads "v/t/n v/t/n v/t/n"; an index left out, as in "1//1" or "1", is stored as -1.
			/// </summary>
			public TriangleFace(string source)
			{
				OBJMeshLoader.FaceVertex[] corners = new OBJMeshLoader.FaceVertex[3];
				string[] token = source.Split(new char[]{' '}, StringSplitOptions.RemoveEmptyEntries);
				for (int i=0; i<3; i++)
				{
					string[] index = (token[i]+"//").Split('/');
					corners[i] = new OBJMeshLoader.FaceVertex(int.Parse(index[0]),
						index[1] == "" ? 0 : int.Parse(index[1]), index[2] == "" ? 0 : int.Parse(index[2]));
				}
				A = corners[0];
				B = corners[1];
				C = corners[2];
			}
		}

		private OBJMeshLoader()
		{
		}

		
		/// <summary>
		/// Expects all "v" lines, then all "vt" lines, then all "vn" lines in contiguous blocks,
		/// then groups. Interleaved blocks are cut short; a missing "vt" or "vn" block is skipped.
		/// </summary>
		public static Mesh LoadFromFile(string fullName)
		{
			//Cached vertices
            Vector3List vertices = new Vector3List();

			//Cached vertex texture coords
			//Our framework uses [0, 1] texture coordinates mapping
			//While OBJ uses [0, -1]. So we HAVE TO mirror y-axis
            Vector2List vertexTexCoords = new Vector2List();

			//Cached vertex normals
            Vector3List vertexNormals = new Vector3List();

			// Tokens reads the whole file when it is built, so the file is closed right after.
			OBJTokens tokens;
			using (FileStream file = File.OpenRead(ResourceManager.ResourcePath+fullName))
				tokens = new OBJTokens(file);

			// Skip the preamble
			while (!tokens.CurrentIsVertex && tokens.Advance())
				;

			// First, cache vertex, texture coords and normals.
			while (tokens.CurrentIsVertex)
			{
				vertices.Add(tokens.CurrentVertex);
				tokens.Advance();
			}
			while (!tokens.CurrentIsTexCoord && !tokens.CurrentIsNormal && !tokens.CurrentIsGroup && tokens.Advance())
				;

			while (tokens.CurrentIsTexCoord)
			{
				vertexTexCoords.Add(tokens.CurrentTexCoord);
				tokens.Advance();
			}
			while (!tokens.CurrentIsNormal && !tokens.CurrentIsGroup && tokens.Advance())
				;
			while (tokens.CurrentIsNormal)
			{
				vertexNormals.Add(tokens.CurrentNormal);
				tokens.Advance();
			}


			Mesh newMesh = new Mesh(fullName);

			//Used to save all triangles
            ArrayList triangleArr = new ArrayList();


			// Exits only through the return when Advance fails at the end of the file.
			while (true)
			{
				if (tokens.CurrentIsGroup)
				{
                    // A group's material is taken only from a "usemtl" line directly after the "g"
                    // line.
                    SubMesh newSubMesh = newMesh.CreateSubMesh(tokens.CurrentGroupName);
					tokens.Advance();

					// Check if material for this group is Specified
					if (tokens.CurrentIsMaterial)
					{
						newSubMesh.MaterialName = tokens.CurrentMaterialName;
					}

					while (!tokens.CurrentIsFace && !tokens.CurrentIsGroup && tokens.Advance())
                        ;

					// Skip other commands
					int begin = triangleArr.Count;
					while (tokens.CurrentIsFace)
					{
                        triangleArr.Add(tokens.CurrentFace);
						tokens.Advance();
					}
					// triangleArr keeps faces from every group, so begin and end mark this group's
					// slice.
					int end = triangleArr.Count;
                    
                    //creat a new structure to store them
					VertexStreamBinder streamsBinder = new VertexStreamBinder((end-begin)*3);
                    Smart.Graphics.VertexStreams.PositionStream vertexStream = (Smart.Graphics.VertexStreams.PositionStream)streamsBinder.CreateStream(typeof(Smart.Graphics.VertexStreams.PositionStream));
                    Smart.Graphics.VertexStreams.TexCoordStream texCoordsStream = (Smart.Graphics.VertexStreams.TexCoordStream)streamsBinder.CreateStream(typeof(Smart.Graphics.VertexStreams.TexCoordStream));
                    Smart.Graphics.VertexStreams.NormalStream normalsStream = (Smart.Graphics.VertexStreams.NormalStream)streamsBinder.CreateStream(typeof(Smart.Graphics.VertexStreams.NormalStream));

					// Vertex data is expanded per corner, three entries per face, with no sharing
					// between faces.
					int strIndex = 0;
					for (int i=begin; i<end; i++)
					{
						TriangleFace face = (TriangleFace)triangleArr[i];
						//Set positions
						vertexStream[strIndex] = vertices[face.A.VertexIndex];
						vertexStream[strIndex+1] = vertices[face.B.VertexIndex];
						vertexStream[strIndex+2] = vertices[face.C.VertexIndex];

						//Set UVs
						if (vertexTexCoords.Count > 0)
						{
                        texCoordsStream[strIndex] = vertexTexCoords[face.A.TexCoordIndex];
                        texCoordsStream[strIndex+1] = vertexTexCoords[face.B.TexCoordIndex];
                        texCoordsStream[strIndex+2] = vertexTexCoords[face.C.TexCoordIndex];
						}

						//Set normals
						if (vertexNormals.Count > 0)
						{
                        normalsStream[strIndex] = vertexNormals[face.A.NormalIndex];
                        normalsStream[strIndex+1] = vertexNormals[face.B.NormalIndex];
                        normalsStream[strIndex+2] = vertexNormals[face.C.NormalIndex];
						}

						//Go to next triangle
						strIndex += 3;
					}

                    // Update bounding volume
                    newMesh.BoundingBox.Merge(vertexStream.ComputeBoundingBox());
                    // Send to card
                    streamsBinder.Upload();
                    streamsBinder.DisposeOfflineData();
					newSubMesh.vertexData = new VertexData(streamsBinder);
				}
				else if (!tokens.Advance())
				{
					// Builds a collision index list over the shared vertex table from every
					// group's faces; casting to ushort limits the vertices to 65535.
					ushort[] indices = new ushort[triangleArr.Count*3];
					// ok, the file contains only vertices.
					// load it as Geometry
					int index = 0;
					foreach (TriangleFace face in triangleArr)
					{
						indices[index++] = (ushort)face.A.VertexIndex;
						indices[index++] = (ushort)face.B.VertexIndex;
						indices[index++] = (ushort)face.C.VertexIndex;
					}

					Vector3[] verts = new Vector3[vertices.Count];
					vertices.CopyTo(verts);
					newMesh.Geom = new Geom(verts, indices);
					return newMesh;
				}
			}
		}

	}
}
