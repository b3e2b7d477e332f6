/*
 * Polls DirectInput keyboard and mouse devices and turns their state into callbacks. Each Poll
 * keeps the previous states, reads fresh ones, then walks the registered button mappings and axis
 * mappings in the order they were added. Keyboard keys and mouse buttons share one mapping list by
 * encoding: codes below 256 are keyboard keys, and 256 plus a button number is a mouse button. A
 * mapping with the transition flag fires only on the poll where its button goes from up to down;
 * otherwise it fires on every poll while held.
 */
using System;
using System.Windows.Forms;
using System.Collections;
using Microsoft.DirectX.DirectInput;


namespace Smart
{
	/// <summary>
	/// 一个输入事件挂钩，可以钩住键盘、鼠标事件，该类本意是用来做一个高性能的输入缓冲区。
	/// </summary>
	public partial class InputHooker : IDisposable
	{
		#region Field
		Device					keyDevice;
		Device					mouseDevice;
		Device					joyDevice;

		//当前输入设备的状态
		KeyboardState			keyData;
		MouseState				mouseData;
		#endregion

        #region Delegates And Dictionary
		
		public delegate void ButtonAction();
		public delegate void AxisAction(int count);
	
		private struct ButtonMapping
		{
			public int key;
			public ButtonAction action;
			public bool isOnTransition;
		}
		
		private struct AxisMapping
		{
			public int key;
			public AxisAction action;
		}
		
		private ArrayList buttonActionMaps;
		private ArrayList axisActionMaps;

		#endregion
        
		#region Constructors & Destructor
		public InputHooker(Control control):this(control.Handle)
		{
		}
		#endregion

		#region Public Methods

		/// <summary>
		/// 采样一次使 mouseData 和 keyData 得到最新的数据
		/// </summary>
		public void Poll()
		{			
			//准备比较旧的设备数据
			KeyboardState oldKeyData = keyData;
			// The previous states are kept before polling so transition mappings can compare them
			// with the new ones.
			MouseState oldMouseData = mouseData;

			//得到新的设备数据
			keyDevice.Poll();
			mouseDevice.Poll();
			keyData = keyDevice.GetCurrentKeyboardState();
			mouseData = mouseDevice.CurrentMouseState;
			
			//处理键盘与鼠标的事件映射
			foreach (ButtonMapping l in buttonActionMaps)
			{
				if (l.key < 256)
				{
					if (keyData[(Key)l.key])
						if (!(l.isOnTransition) || !oldKeyData[(Key)l.key])
							l.action();
				}
				else if(l.key < 264)
				{		
					// The high bit 0x80 of a button byte means pressed; for example, a mapping
					// stored as 257 reads button index 1. Codes 264 and above match neither branch
					// and are ignored.
					if ((mouseData.GetMouseButtons()[l.key - 256] & 0x80)!= 0)
						if ((!(l.isOnTransition) || (oldMouseData.GetMouseButtons()[l.key - 256] & 0x80) == 0))
							l.action();
				}
			}

			//处理坐标轴的事件映射
			foreach (AxisMapping l in axisActionMaps)
			{
				// Axis numbers 0, 1 and 2 pass the mouse X, Y and Z values; any other axis number
				// is ignored.
				switch(l.key)
				{
					case 0:
						l.action(mouseData.X);
						break;
					case 1:
						l.action(mouseData.Y);
						break;
					case 2:
						l.action(mouseData.Z);
						break;
				}
			}
		}

		/// <summary>
		/// 查询该键是否被按下
		/// </summary>
		/// <param name="key"></param>
		/// <returns></returns>
		public bool IsKeyPressed(Key key)
		{
			bool isDown = false;
			
			// Any exception while reading keyData is swallowed and reported as not pressed.
			try
			{
				isDown = keyData[key];
			}
			catch
			{
				
			}

			return isDown;
		}

		/// <summary>
		/// 以回调函数的形式添加一个键盘输入消息的挂钩
		/// </summary>
		/// <param name="key"></param>
		/// <param name="actionProc"></param>
		/// <param name="transition"></param>
		public void AddKeyBoardActionMap(Key key, ButtonAction actionProc, bool transition)
		{
			ButtonMapping mapping;
			mapping.key = (int)key;
			mapping.isOnTransition = transition;
			mapping.action = actionProc;
			buttonActionMaps.Add(mapping);
		}

		/// <summary>
		/// 以回调函数的形式添加一个鼠标输入（鼠标按钮）的挂钩
		/// </summary>
		/// <param name="button"></param>
		/// <param name="actionProc"></param>
		/// <param name="transition"></param>
		public void AddMouseButtonActionMap(int button, ButtonAction actionProc, bool transition)
		{
			ButtonMapping mapping;
			// Offsets the button by 256 so Poll routes it to the mouse branch; buttons 0 to 7 fall
			// in that range.
			mapping.key = button + 256;
			mapping.isOnTransition = transition;
			mapping.action = actionProc;

			buttonActionMaps.Add(mapping);
		}

		/// <summary>
		/// 以回调函数的形式添加一个鼠标输入（鼠标轴向）挂钩
		/// </summary>
		/// <param name="axis"></param>
		/// <param name="proc"></param>
		public void AddMouseAxisActionMap(int axis, AxisAction proc)
		{
			AxisMapping mapping;
			mapping.action = proc;
			mapping.key = axis;
			axisActionMaps.Add(mapping);
		}

		/// <summary>
		/// 移去键盘消息的挂钩
		/// </summary>
		/// <param name="key"></param>
		public void RemoveKeyBoardActionMap(Key key)
		{
			// Walking backwards keeps RemoveAt from shifting entries not yet checked, so every
			// mapping for the key is removed, duplicates included.
			for (int i = buttonActionMaps.Count - 1; i >= 0; --i)
			{
				if (((ButtonMapping)buttonActionMaps[i]).key == (int)key)
					buttonActionMaps.RemoveAt(i);
			}
		}

		/// <summary>
		/// 移去鼠标按钮消息的挂钩
		/// </summary>
		/// <param name="button"></param>
		public void RemoveMouseButtonActionMap(int button)
		{
			for (int i = buttonActionMaps.Count - 1; i >= 0; --i)
			{
				if (((ButtonMapping)buttonActionMaps[i]).key == (button + 256))
					buttonActionMaps.RemoveAt(i);
			}
		}

		/// <summary>
		/// 移去鼠标轴的消息的挂钩
		/// </summary>
		/// <param name="axis"></param>
		public void RemoveMouseAxisActionMap(int axis)
		{
			for (int i = axisActionMaps.Count - 1; i >= 0; --i)
			{
				if (((AxisMapping)axisActionMaps[i]).key == axis)
					axisActionMaps.RemoveAt(i);
			}	
		}

		/// <summary>
		/// 清除所有消息挂钩
		/// </summary>
		public void ClearActionMaps()
		{
			axisActionMaps.Clear();
			buttonActionMaps.Clear();
		}

		/// <summary>
		/// 销毁该实例比
		/// </summary>
		public void Dispose()
		{
			keyDevice.Unacquire();
			keyDevice.Dispose();
			mouseDevice.Unacquire();
			mouseDevice.Dispose();
		}
        #endregion
	}
}
