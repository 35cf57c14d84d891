/*
 * Wraps an ActiveX image control in a Windows Forms AxHost so managed code can draw on, crop,
 * rotate, resize, load and save its image. Each public method first checks that the COM interface
 * has been obtained. It then forwards its arguments unchanged and returns any result from the
 * control as is. AttachInterfaces obtains that interface, CreateSink connects an
 * AxImageBoxEventMulticaster to the control's event connection point, and DetachSink disconnects
 * it. Meanwhile the multicaster calls back into the internal Raise methods, which invoke whatever
 * delegate each one holds.
 */
using AxcsXImageTrial;
using csXImageTrial;
using System;
using System.Windows.Forms;

namespace AxcsXImageTrial
{
	public partial class AxImageBox : AxHost
	{
		/// <summary>
		/// Every wrapper below uses the same guard. When ocx is null, for example if
		/// AttachInterfaces has not run or its cast failed, it throws InvalidActiveXStateException
		/// naming the member and MethodInvoke. So Clear() in that state reports "Clear" instead of
		/// failing with a NullReferenceException.
		/// </summary>
		public virtual void SaveToFile(string fileName)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.SaveToFile(fileName);
		}

		/// <summary>
		/// The result comes back typed only as object; its runtime type is whatever the control
		/// returns for the given format.
		/// </summary>
		public virtual object WriteBinary(TxGraphicsFormat format)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("WriteBinary", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.WriteBinary(format);
		}

		/// <summary>
		/// The input is handed to the control as an untyped object, with no conversion or
		/// validation on the managed side.
		/// </summary>
		public virtual void ReadBinary(TxGraphicsFormat format, object oLEInput)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ReadBinary", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ReadBinary(format, oLEInput);
		}

		public virtual void DrawText(int x, int y, string textString)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("DrawText", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.DrawText(x, y, textString);
		}

		public virtual void Clear()
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Clear();
		}

		public virtual void Rectangle(int x1, int y1, int x2, int y2)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Rectangle", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Rectangle(x1, y1, x2, y2);
		}

		public virtual void Ellipse(int x1, int y1, int x2, int y2)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Ellipse", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Ellipse(x1, y1, x2, y2);
		}

		public virtual void DrawLine(int x1, int y1, int x2, int y2)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("DrawLine", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.DrawLine(x1, y1, x2, y2);
		}

		/// <summary>
		/// Arc and Chord pass their eight coordinates in the order given, with no reordering or
		/// checks, so Arc(0, 0, 100, 50, 100, 25, 0, 25) reaches the control exactly as written.
		/// </summary>
		public virtual void Arc(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Arc", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Arc(x1, y1, x2, y2, x3, y3, x4, y4);
		}

		public virtual void Chord(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Chord", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Chord(x1, y1, x2, y2, x3, y3, x4, y4);
		}

		public virtual void Crop(int x1, int y1, int x2, int y2)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Crop", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Crop(x1, y1, x2, y2);
		}

		public virtual void Rotate(float angle)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Rotate", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.Rotate(angle);
		}

		public virtual void ResizeImage(int newWidth, int newHeight)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ResizeImage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ResizeImage(newWidth, newHeight);
		}

		public virtual void LoadFromURL(string uRL)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadFromURL", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.LoadFromURL(uRL);
		}

		public virtual void NewImage(int newWidth, int newHeight)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("NewImage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.NewImage(newWidth, newHeight);
		}

		/// <summary>
		/// Unlike most wrappers here, this one returns a value: an int taken directly from the
		/// control for the given format.
		/// </summary>
		public virtual int NewFileSize(TxGraphicsFormat format)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("NewFileSize", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.NewFileSize(format);
		}

		/// <summary>
		/// The multicaster is built first because ConnectionPointCookie needs it as the sink, with
		/// ocx as the source and IImageBoxEvents as the event interface. Any exception is
		/// swallowed, so a failed connection raises no error here and no callbacks reach the Raise
		/// methods.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				this.eventMulticaster = new AxImageBoxEventMulticaster(this);
				this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(IImageBoxEvents));
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Disconnecting the cookie stops the control calling the multicaster. Exceptions,
		/// including one from a cookie that was never created, are swallowed.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				this.cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// The cast of GetOcx's result to IImageBox gives every wrapper its target. If it throws,
		/// the exception is ignored and ocx keeps its previous value, leaving the wrappers' null
		/// guard to report the problem.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				this.ocx = (IImageBox)this.GetOcx();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Each Raise method invokes its delegate field only when it is non-null, so an event with
		/// no subscribers is dropped without error.
		/// </summary>
		internal void RaiseOnOnMouseMove(object sender, IImageBoxEvents_OnMouseMoveEvent e)
		{
			if (this.a != null)
			{
				this.a(sender, e);
			}
		}

		internal void RaiseOnOnMouseUp(object sender, IImageBoxEvents_OnMouseUpEvent e)
		{
			if (this.b != null)
			{
				this.b(sender, e);
			}
		}

		internal void RaiseOnOnMouseDown(object sender, IImageBoxEvents_OnMouseDownEvent e)
		{
			if (this.c != null)
			{
				this.c(sender, e);
			}
		}

		/// <summary>
		/// Click and the events after it carry only an empty EventArgs, because their COM callbacks
		/// supply no data.
		/// </summary>
		internal void RaiseOnOnClick(object sender, EventArgs e)
		{
			if (this.d != null)
			{
				this.d(sender, e);
			}
		}

		internal void RaiseOnOnDblClick(object sender, EventArgs e)
		{
			if (this.f != null)
			{
				this.f(sender, e);
			}
		}

		internal void RaiseOnOnScroll(object sender, EventArgs e)
		{
			if (this.g != null)
			{
				this.g(sender, e);
			}
		}

		internal void RaiseOnOnAcquire(object sender, EventArgs e)
		{
			if (this.h != null)
			{
				this.h(sender, e);
			}
		}

		internal void RaiseOnOnAcquireCancel(object sender, EventArgs e)
		{
			if (this.i != null)
			{
				this.i(sender, e);
			}
		}

		internal void RaiseOnOnAcquireFinish(object sender, EventArgs e)
		{
			if (this.j != null)
			{
				this.j(sender, e);
			}
		}
	}
}
