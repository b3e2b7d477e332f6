using System;
using System.Drawing;
using System.Collections;
using System.Windows.Forms;

using Smart;
using Smart.Core;
using Smart.States;

namespace Smart.Graphics
{
	/// <summary>
	/// The RenderSystem is responsible for maintain the rendering.
	/// 
	/// </summary>
	public class RenderSystem
	{
		#region Member Variables
		protected Material lastMaterial = null;
		Microsoft.DirectX.Direct3D.Caps					caps;
		protected static RenderSystem instance = null;
		#endregion 
		#region Properties
		public static RenderSystem Instance
		{
			get
			{
				// The single instance is created on first access and reads the device caps then,
				// so the engine device must already exist.
				if(instance == null)
					instance = new RenderSystem();
				return instance;
			}
		}
		
		public static Microsoft.DirectX.Direct3D.Device Device
		{
			get
			{
				return Engine.Instance.D3DDevice;
			}
		}
		#endregion

		#region Statics Method
		/// <summary>
		/// The count depends on the topology, e.g. 9 vertices give 3 triangles as a list, 7 as a
		/// strip or fan, 4 lines as a list and 8 as a strip. Unknown types return 0.
		/// </summary>
		public static int CalulatePrimitiveCount(int vertexCount, Microsoft.DirectX.Direct3D.PrimitiveType primitiveType)
		{
			switch(primitiveType)
			{
				case Microsoft.DirectX.Direct3D.PrimitiveType.LineList:
					// Always two vertices per line, no re-use (no strips or loops)
					return vertexCount / 2;
				case Microsoft.DirectX.Direct3D.PrimitiveType.LineStrip:
					// Strips are vertex count -1, no strips or loops
					return vertexCount - 1;
				case Microsoft.DirectX.Direct3D.PrimitiveType.PointList:
					// Point list is always equal to the number of vertices.
					return vertexCount;
				case Microsoft.DirectX.Direct3D.PrimitiveType.TriangleFan:
					// Each vertex after the first two adds one triangle around the shared center.
					return vertexCount - 2;
				case Microsoft.DirectX.Direct3D.PrimitiveType.TriangleList:
					// Always three vertices per triangle, no re-use (no strips or fans)
					return vertexCount / 3;
				case Microsoft.DirectX.Direct3D.PrimitiveType.TriangleStrip:
					// Strips are 2 less than vertex count.
					return vertexCount - 2;
				default:
					return 0;
			} // end switch
		} // end CalulatePrimitiveCount
		#endregion 

		#region Constructors
		public RenderSystem()
		{
			caps = RenderSystem.Device.DeviceCaps;
		}
		#endregion 
		#region Methods
		/// <summary>
		/// 绘制单个 VertexData
		/// </summary>
		/// <param name="data"></param>
		protected virtual void DrawSingle(VertexData data)
		{
			// Mark how many primitive count we draw.
			int primitiveCount = 0;
			
			// Bind Vertex Stream & Declaration.
			for(int i = 0; i < data.VertexStreamBinder.Count; i++)
			{
				// Streams are uploaded lazily, so the first draw pays the upload cost.
				if(!data.VertexStreamBinder[i].HasOnlineData())
					data.VertexStreamBinder[i].Upload();
				Device.SetStreamSource ( i, data.VertexStreamBinder[i].Buffer, 0 );
			}
			Device.VertexDeclaration = data.VertexStreamBinder.VertexDeclaration;
			
			// Check it we need to index this submesh.
			if(data.IndexStream != null)
			{
				// With an index buffer the primitive count comes from the index count, while the
				// vertex range still spans every bound vertex.
				primitiveCount = CalulatePrimitiveCount(data.IndexStream.Size, data.PrimitiveType);
				if( !data.IndexStream.HasOnlineData())
					data.IndexStream.Upload();
				Device.Indices = data.IndexStream.Buffer;
				Device.DrawIndexedPrimitives( data.PrimitiveType, 0, 0, data.VertexStreamBinder.Size, 0, primitiveCount );
			}
			else
			{
				primitiveCount = CalulatePrimitiveCount(data.VertexStreamBinder.Size, data.PrimitiveType);
				Device.DrawPrimitives( data.PrimitiveType, 0, primitiveCount );
			}
		}
		
		/// <summary>
		/// 渲染一个序列队列
		/// </summary>
		/// <param name="queue"></param>
		public virtual void ProcessSingleQueue(RenderQueue queue)
		{
			// Groups are drawn in ascending category order, and within each group solid items come
			// before transparent ones.
			for(int i = 0; i < queue.NumRenderQueueGroups; i++)
			{
				// Get a queue.
				RenderGroupCategory rq = queue.GetRenderQueueGroupCategory(i);
				
				// External Queue Start.
				ProcessSingleGroup(queue.GetQueueGroupByIndex(i));
				// External Queue End.
			}
		}

		/// <summary>
		/// 渲染单个 RenderGroup
		/// </summary>
		/// <param name="group"></param>
		protected virtual void ProcessSingleGroup(RenderGroup group)
		{
			RenderSolidObjects(group.solidList);
			RenderTransparentObjects(group.transparentList);
		}

		/// <summary>
		/// 渲染所有非透明物体
		/// </summary>
		/// <param name="list"></param>
		protected virtual void RenderSolidObjects(ArrayList list)
		{
			foreach(IRenderable item in list)
				RenderSingleObject(item);
		}

		/// <summary>
		/// 设置渲染摄像机
		/// </summary>
		/// <param name="c"></param>
		public void SetCamera(Smart.SceneGraph.Camera c)
		{
			Device.Transform.Projection = c.GetProjectionMatrix();
			Device.Transform.View = c.ViewMatrix;
		}
		
		/// <summary>
		/// 渲染所有透明物体
		/// </summary>
		/// <param name="list"></param>
		protected virtual void RenderTransparentObjects(ArrayList list)
		{
			foreach(IRenderable item in list)
				RenderSingleObject(item);
		}
		
		/// <summary>
		/// 只能一个 IRenderable
		/// </summary>
		/// <param name="item"></param>
		protected virtual void RenderSingleObject(IRenderable item)
		{
			// Set World Transform.
			Device.Transform.World = item.GetWorldTransforms();
			
			// Apply Material.
			SetMaterial(item.Material);
			
			// Draw Command
			DrawSingle(item.GetVertexData());
		}

		/// <summary>
		/// 设置环境光
		/// </summary>
		/// <param name="lightColor"></param>
		public void SetAmbientLight(Color lightColor)
		{
			Device.RenderState.Ambient = lightColor;
		}
		
		/// <summary>
		/// 设置所有 light
		/// </summary>
		/// <param name="lights"></param>
		public void SetLights(Smart.Lighting.LightCollection lights)
		{
			int i = 0;
			// The loop runs to the larger of the two counts so that lights left over from an
			// earlier, longer list are switched off.
			int j = lights.Count > Device.Lights.Count ? lights.Count : Device.Lights.Count;
			for( i = 0; i < j; i++)
			{
				if(i < lights.Count)
				{
					Device.Lights[i].FromLight(lights[i].GetDXLight());
					Device.Lights[i].Update();
					Device.Lights[i].Enabled = true;
				}
				else
					Device.Lights[i].Enabled = false;
			}
		}
		
		/// <summary>
		/// 初始化
		/// </summary>
		public void Init()
		{
		}
		
		/// <summary>
		/// 清屏幕并开始一个场景
		/// </summary>
		public void BeginFrame()
		{
			// Clearing both target and depth each frame keeps depth values from the previous frame
			// out of the new one.
			Device.Clear( Microsoft.DirectX.Direct3D.ClearFlags.Target | Microsoft.DirectX.Direct3D.ClearFlags.ZBuffer,
				Color.Blue, 1.0f, 0 );
			Device.BeginScene();
		}

		/// <summary>
		/// 结束场景
		/// </summary>
		public void EndFrame()
		{
			Device.EndScene();
			Device.Present();
		}

		/// <summary>
		/// 设置渲染状态
		/// </summary>
		/// <param name="material"></param>
		protected virtual void SetMaterial( Material material )
		{
			// See if material is already set from lastMaterial.
			if( lastMaterial != null && material == lastMaterial)
				return;
			// Material setting.
			Device.Material = material.ColorSet;
			Device.RenderState.Lighting = material.UseLight;
			Device.RenderState.SourceBlend = material.SourceBlendFactor;
			Device.RenderState.DestinationBlend = material.DestBlendFactor;
			Device.RenderState.ZBufferWriteEnable = material.UseZBuffer;
			// Texture Setting.
			for( int i = 0; i < caps.MaxSimultaneousTextures; ++i)
			{
				// Stages beyond the material's units are cleared and disabled so textures from an
				// earlier material do not stay bound.
				if( i < material.TextureUnits.Length)
					material.TextureUnits[i].Apply();
				else
				{
					Device.SetTexture(i, null);
					Device.TextureState[i].ColorOperation = Microsoft.DirectX.Direct3D.TextureOperation.Disable;
				}
			}
			// Update last material.
			lastMaterial = material;
		}
		#endregion 
	}
}
