/*
 * Turns callbacks from the barcode control's COM event interface into calls on an AxTBarCode5
 * wrapper. The multicaster implements that interface. Each of its six callbacks wraps its
 * arguments in an event object, either a plain EventArgs or one of the three mouse event classes
 * holding button, shift and coordinates. It then passes that object to the matching Raise method
 * on the parent, with the parent as sender. The three delegates give the handler signatures for
 * those mouse events.
 */
using System;
using System.Runtime;
using System.Runtime.InteropServices;
using System.Windows.Forms;
namespace AxTBARCODE5Lib
{
	/// <summary>
	/// The fields are public and writable, so a handler can read or change the values the
	/// constructor copied in.
	/// </summary>
	public class _ITBarCodeEvents_MouseDownEvent
	{
		public short nButton;
		public short nShift;
		public int x;
		public int y;

		public _ITBarCodeEvents_MouseDownEvent(short nButton, short nShift, int x, int y)
		{
			this.nButton = nButton;
			this.nShift = nShift;
			this.x = x;
			this.y = y;
		}
	}
	public class _ITBarCodeEvents_MouseMoveEvent
	{
		public short nButton;
		public short nShift;
		public int x;
		public int y;

		public _ITBarCodeEvents_MouseMoveEvent(short nButton, short nShift, int x, int y)
		{
			this.nButton = nButton;
			this.nShift = nShift;
			this.x = x;
			this.y = y;
		}
	}
	public class _ITBarCodeEvents_MouseUpEvent
	{
		public short nButton;
		public short nShift;
		public int x;
		public int y;

		public _ITBarCodeEvents_MouseUpEvent(short nButton, short nShift, int x, int y)
		{
			this.nButton = nButton;
			this.nShift = nShift;
			this.x = x;
			this.y = y;
		}
	}
	/// <summary>
	/// With ClassInterfaceType.None no class interface is generated, so COM reaches this object
	/// only through the event interface it implements.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public class AxTBarCode5EventMulticaster : TBARCODE5Lib._ITBarCodeEvents
	{
		/// <summary>
		/// Set only in the constructor; every callback dereferences it, so a null parent makes each
		/// event throw.
		/// </summary>
		AxTBarCode5 parent;

		public AxTBarCode5EventMulticaster(AxTBarCode5 parent)
		{
			this.parent = parent;
		}
		public virtual void Click()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnClickEvent(parent, e);
		}

		public virtual void DblClick()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnDblClick(parent, e);
		}
		public virtual void MouseDown(short nButton, short nShift, int x, int y)
		{
			_ITBarCodeEvents_MouseDownEvent e = new _ITBarCodeEvents_MouseDownEvent(nButton, nShift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}

		public virtual void MouseMove(short nButton, short nShift, int x, int y)
		{
			_ITBarCodeEvents_MouseMoveEvent e = new _ITBarCodeEvents_MouseMoveEvent(nButton, nShift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}

		public virtual void MouseUp(short nButton, short nShift, int x, int y)
		{
			_ITBarCodeEvents_MouseUpEvent e = new _ITBarCodeEvents_MouseUpEvent(nButton, nShift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}

		public virtual void BeforeDraw()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnBeforeDraw(parent, e);
		}
	}

	public delegate void _ITBarCodeEvents_MouseDownEventHandler(object sender, _ITBarCodeEvents_MouseDownEvent e);

	public delegate void _ITBarCodeEvents_MouseMoveEventHandler(object sender, _ITBarCodeEvents_MouseMoveEvent e);

	public delegate void _ITBarCodeEvents_MouseUpEventHandler(object sender, _ITBarCodeEvents_MouseUpEvent e);
}
