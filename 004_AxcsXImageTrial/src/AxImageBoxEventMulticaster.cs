/*
 * Receives COM event callbacks from the image control and turns them into managed events on the
 * owning AxImageBox. The class implements IImageBoxEvents with no generated class interface, which
 * lets AxImageBox.CreateSink hand an instance to ConnectionPointCookie as the sink. Each callback
 * packs its arguments into an event object, or a new EventArgs when there are none. It then calls
 * the matching internal Raise method with the parent as sender.
 */
using AxcsXImageTrial;
using csXImageTrial;
using System;
using System.Runtime.InteropServices;

namespace AxcsXImageTrial
{
	[ClassInterface(ClassInterfaceType.None)]
	public class AxImageBoxEventMulticaster : IImageBoxEvents
	{
		private AxImageBox parent;

		public AxImageBoxEventMulticaster(AxImageBox parent)
		{
			this.parent = parent;
		}

		/// <summary>
		/// Arguments keep their COM types, shiftState as a short and coordinates as ints, and are
		/// copied into the event object in the same order.
		/// </summary>
		public virtual void OnMouseMove(short shiftState, int x, int y)
		{
			IImageBoxEvents_OnMouseMoveEvent e = new IImageBoxEvents_OnMouseMoveEvent(shiftState, x, y);
			this.parent.RaiseOnOnMouseMove(this.parent, e);
		}

		public virtual void OnMouseUp(short button, short shiftState, int x, int y)
		{
			IImageBoxEvents_OnMouseUpEvent e = new IImageBoxEvents_OnMouseUpEvent(button, shiftState, x, y);
			this.parent.RaiseOnOnMouseUp(this.parent, e);
		}

		public virtual void OnMouseDown(short button, short shiftState, int x, int y)
		{
			IImageBoxEvents_OnMouseDownEvent e = new IImageBoxEvents_OnMouseDownEvent(button, shiftState, x, y);
			this.parent.RaiseOnOnMouseDown(this.parent, e);
		}

		public virtual void OnClick()
		{
			EventArgs e = new EventArgs();
			this.parent.RaiseOnOnClick(this.parent, e);
		}

		public virtual void OnDblClick()
		{
			EventArgs e = new EventArgs();
			this.parent.RaiseOnOnDblClick(this.parent, e);
		}

		public virtual void OnScroll()
		{
			EventArgs e = new EventArgs();
			this.parent.RaiseOnOnScroll(this.parent, e);
		}

		public virtual void OnAcquire()
		{
			EventArgs e = new EventArgs();
			this.parent.RaiseOnOnAcquire(this.parent, e);
		}

		public virtual void OnAcquireCancel()
		{
			EventArgs e = new EventArgs();
			this.parent.RaiseOnOnAcquireCancel(this.parent, e);
		}

		public virtual void OnAcquireFinish()
		{
			EventArgs e = new EventArgs();
			this.parent.RaiseOnOnAcquireFinish(this.parent, e);
		}
	}
}
