using System;
using System.Collections;
using System.Drawing;
using Microsoft.DirectX;
using Microsoft.DirectX.Direct3D;
using Smart.Graphics;
using Smart.SceneGraph;
using Microsoft.Samples.DirectX.UtilityToolkit;

namespace Smart.Core
{
	/// <summary>
	/// Wraps a typical 3D rendering system to provide a 3d scene within
	/// a window.  Construct once!
	/// </summary>
	public partial class Engine : IFrameworkCallback, IDeviceCreation
	{
		/// <summary>
		/// Available for subclasses.  A TextHelper instance to be used
		/// for display FPS and custom text.
		/// </summary>
		protected TextHelper defaultTextHelper;

		/// <summary>
		/// Framework instance.  Call Init to make this go.
		/// </summary>
		public Framework framework = null;

		/// <summary>
		/// How much time has elapsed since the last frame.
		/// </summary>
		private float elapsedTime;

		/// <summary>
		/// Returns how much time has elapsed since the last frame.
		/// </summary>
		public float ElapsedTime
		{
			get
			{
				return elapsedTime;
			}
		}

		/// <summary>
		/// The scene manager.
		/// </summary>
		protected SceneManager scene = null;

		/// <summary>
		/// Gets or sets the scene...
		/// </summary>
		public SceneManager Scene
		{
			get
			{
				return scene;
			}
			set
			{
				scene = value;
			}
		}

		/// <summary>
		/// Input hook.
		/// </summary>
		protected InputHooker input = null;
		
		/// <summary>
		/// A list of dialogs.
		/// </summary>
		protected ArrayList dialogList = new ArrayList();

		/// <summary>
		/// Static instance ptr.
		/// </summary>
		protected static Engine instance = null;
		
		/// <summary>
		/// Constructs a new instance.
		/// </summary>
		public Engine()
		{
		}

		/// <summary>
		/// After frame move event.  Fires after each frame move.
		/// </summary>
		public event FrameEventHandler AfterFrameMove;

		/// <summary>
		/// Gets the active singleton instance of this class.  If it has yet
		/// to be initialized, this function will handle creating it.  Thus,
		/// this function is usually called before you Init, but can be used
		/// after to get a copy of the instance.
		/// </summary>
		public static Engine Instance
		{
			get 
			{ 
				// Created on first access and reused for every later call.
				if (instance == null)
					instance = new Engine();
				return instance;
			}
		}

		/// <summary>
		/// Init's this instance.  The title passed in is attached to the
		/// created window.
		/// </summary>
		public void Init(string title, bool fullScreen)
		{
			// init it.
			framework = new Framework();

			// assign callbacks.
			framework.DeviceCreated += new DeviceEventHandler(this.OnCreateDevice);
			// Device handlers are attached before CreateDevice so OnCreateDevice and OnResetDevice
			// also run for the first device.
			framework.DeviceLost += new EventHandler(this.OnLostDevice);
			framework.DeviceReset += new DeviceEventHandler(this.OnResetDevice);

			// setup parameters.
			framework.Initialize(true, true, true);
			// The callback interface routes OnFrameMove and OnFrameRender to this instance;
			// IsDeviceAcceptable and ModifyDeviceSettings come through the last argument of
			// CreateDevice.
			framework.SetCallbackInterface(this);
			framework.SetWndProcCallback(new WndProcCallback(this.OnMsgProc));
			framework.CreateWindow(title);
			// Adapter 0 at 640x480; the second argument means windowed, hence the negation.
			framework.CreateDevice(0, !fullScreen, 640, 480, this);

			// init the input hooker.
			input = new InputHooker(framework.Window);
		}

		/// <summary>
		/// Begins the application loop.  This is a blocking call.
		/// </summary>
		public int BeginLoop()
		{
			// The timer is reset right before the loop so setup time is not counted in the first
			// frame's elapsed time.
			FrameworkTimer.Reset();
			framework.MainLoop();
			return framework.ExitCode;
		}

		/// <summary>
		/// Handles window messages.
		/// </summary>
		public IntPtr OnMsgProc(IntPtr hWnd, NativeMethods.WindowMessage msg,
			IntPtr wParam, IntPtr lParam,
			ref bool noFurtherProcessing)
		{
			// check each dialog...
			foreach (Dialog d in dialogList)
			{
				// Dialogs see the message in creation order; the first one that handles it stops
				// the remaining dialogs from seeing it.
				noFurtherProcessing = d.MessageProc(hWnd, msg, wParam, lParam);
				if (noFurtherProcessing)
					return IntPtr.Zero;
			}

			// not handled.
			return IntPtr.Zero;
		}

		/// <summary>
		/// The 3d device...
		/// </summary>
		public Device D3DDevice
		{
			get
			{
				return framework.Device;
			}
		}

		/// <summary>
		/// The 3d device capabilities...
		/// </summary>
		public Caps D3DCaps
		{
			get 
			{
				return framework.DeviceCaps;
			}
		}

		/// <summary>
		/// Performs application updates.
		/// </summary>
		public void OnFrameMove(Device device, double totalTime, 
			float elapsedTime)
		{
			// update the elapsed time.
			this.elapsedTime = elapsedTime;

			// poll the input.
			input.Poll();

			// update the scene.
			scene.UpdateScene(elapsedTime);

			// call after-frame-move event.
			if (AfterFrameMove != null)
				AfterFrameMove(totalTime, elapsedTime);
		}

		/// <summary>
		/// Rendres a frame.
		/// </summary>
		public void OnFrameRender(Device device, double totalTime, 
			float elapsedTime)
		{
			// begin frame.
			RenderSystem.Instance.BeginFrame();

			// render scene.
			scene.RenderScene();

			// render text.
			OnRenderText();

			// update dialogs...
			foreach (Dialog d in dialogList)
				d.OnRender(elapsedTime);

			// end frame.
			RenderSystem.Instance.EndFrame();
		}

		/// <summary>
		/// Call this function to create a new dialog.
		/// </summary>
		public Dialog CreateDialog()
		{
			// make a new one.
			Dialog d = new Dialog(framework);

			// add it.
			dialogList.Add(d);

			// return it.
			return d;
		}

		/// <summary>
		/// Clears all dialogs.
		/// </summary>
		public void ClearDialogs()
		{
			// Cleared dialogs get no further messages or render calls from the engine.
			dialogList.Clear();
		}

		/// <summary>
		/// Gets the pointed dialog.
		/// </summary>
		public Dialog GetDialog(int index)
		{
			// Indices follow creation order because CreateDialog appends.
			return (Dialog)dialogList[index];
		}

		/// <summary>
		/// The device input hook.
		/// </summary>
		public InputHooker Input
		{
			get
			{
				return input;
			}
		}

		/// <summary>
		/// Called before the device is created.  Return true to accept.
		/// </summary>
		public bool IsDeviceAcceptable(Microsoft.DirectX.Direct3D.Caps caps, Format adapterFormat,
			Format backBufferFormat, bool isWindowed)
		{
			// accept all.
			return true;
		}

		/// <summary>
		/// Called before the device is created.  Modify the settings to your
		/// choosing.
		/// </summary>
		public void ModifyDeviceSettings(DeviceSettings settings,
			Caps caps)
		{
			// default.
		}

		//====================================================================

		/// <summary>
		/// Default text...
		/// </summary>
		protected Microsoft.DirectX.Direct3D.Font defaultFont = null;
		/// <summary>
		/// Created in OnResetDevice and disposed in OnLostDevice, so it is null between a device
		/// loss and the next reset.
		/// </summary>
		protected Sprite defaultTextSprite = null;
		/// <summary>
		/// Called when we've created the device.
		/// </summary>
		public void OnCreateDevice(object sender, DeviceEventArgs e)
		{
			// init the default text.
			defaultFont = ResourceCache.GetGlobalInstance().CreateFont(e.Device, 15, 0,
				FontWeight.Bold, 1, false, CharacterSet.Default, Precision.Default,
				FontQuality.Default, PitchAndFamily.DefaultPitch, "Arial");
		}

		/// <summary>
		/// Called when our graphics resources needs to be reacquired.
		/// </summary>
		public void OnResetDevice(object sender, DeviceEventArgs e)
		{
			// init the text sprite.
			defaultTextSprite = new Sprite(e.Device);

			// set transparentcy.
			e.Device.RenderState.CullMode = Cull.None;
			// Render states do not survive a device reset, so they are applied again on every
			// reset.
			e.Device.RenderState.AlphaBlendEnable = true;
			e.Device.RenderState.AlphaTestEnable = true;
			e.Device.RenderState.AlphaFunction = Compare.GreaterEqual;
			// With GreaterEqual against 0xC0, only pixels whose alpha is at least 192 of 255 are
			// drawn.
			e.Device.RenderState.ReferenceAlpha = 0xC0;
		}

		/// <summary>
		/// Called when our graphics resources needs to be lost.
		/// </summary>
		public void OnLostDevice(object sender, EventArgs e)
		{
			// The check covers a loss before any reset has made the sprite, or two losses in a
			// row.
			if (defaultTextSprite != null)
			{
				defaultTextSprite.Dispose();
				defaultTextSprite = null;
			}
		}

		/// <summary>
		/// Called when our graphics resources needs to be released.
		/// </summary>
		public void OnDestroyDevice(object sender, EventArgs e)
		{
		}

		//====================================================================
		/// <summary>
		/// Whether or not to draw the FPS at the top-left.
		/// </summary>
		private bool drawFPS = true;
		/// <summary>
		/// DrawAllText reads this on every text pass, so a change shows from the next frame.
		/// </summary>
		public bool DrawFPS
		{
			get
			{
				return drawFPS;
			}
			set
			{
				drawFPS = value;
			}
		}

		/// <summary>
		/// For clients, allows them to add text to the initial draw-text
		/// call.
		/// </summary>
		public event DrawTextHandler DrawCustomText;

		/// <summary>
		/// Called late in the application event loop to draw all text.
		/// </summary>
		public virtual void DrawAllText()
		{
			// draw FPS?
			if (drawFPS)
				DrawText(Color.Yellow, 10, 5, framework.FPS.ToString());

			// let the client draw the rest...
			if (DrawCustomText != null)
				DrawCustomText(defaultTextHelper);
		}

		/// <summary>
		/// Wraps text rendering access.
		/// </summary>
		public void DrawText(Color color, int x, int y, string text)
		{
			// Relies on defaultTextHelper having been assigned before any text is drawn.
			defaultTextHelper.SetInsertionPoint(x, y);
			defaultTextHelper.SetForegroundColor(color);
			defaultTextHelper.DrawTextLine(text);
		}
	}
}
