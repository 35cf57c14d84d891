using System;
using System.ComponentModel;
using System.Windows.Forms;
using TBARCODE5Lib;

namespace AxTBARCODE5Lib
{
	/// <summary>
	/// Windows Forms wrapper of the TBarCode5 control. It derives from Control, not AxHost: under
	/// Mono AxHost throws on Visible and on handle creation. Properties and calls go to the
	/// stand-in TBarCode.TBarCode5 (stubs/TBarCode), which draws the code and writes the image.
	/// </summary>
	public class AxTBarCode5 : Control, ISupportInitialize
	{
		private TBarCode.TBarCode5 ocx = new TBarCode.TBarCode5();

		private AxTBarCode5EventMulticaster eventMulticaster;

		public AxTBarCode5()
		{
			this.eventMulticaster = new AxTBarCode5EventMulticaster(this);
			this.ocx.Events = this.eventMulticaster;
		}

		public event EventHandler ClickEvent;
		public event EventHandler DblClick;
		public event _ITBarCodeEvents_MouseDownEventHandler MouseDownEvent;
		public event _ITBarCodeEvents_MouseMoveEventHandler MouseMoveEvent;
		public event _ITBarCodeEvents_MouseUpEventHandler MouseUpEvent;
		public event EventHandler BeforeDraw;

		/// <summary>
		/// Kept as the designer sets it; the stand-in has no persisted state to load from it.
		/// </summary>
		public AxHost.State OcxState { get; set; }

		public virtual tag_BarCType BarCode
		{
			get { return this.ocx.BarCode; }
			set { this.ocx.BarCode = value; }
		}

		public virtual tag_Degree Orientation
		{
			get { return this.ocx.Orientation; }
			set { this.ocx.Orientation = value; }
		}

		public virtual bool PrintDataText
		{
			get { return this.ocx.PrintDataText; }
			set { this.ocx.PrintDataText = value; }
		}

		/// <summary>
		/// The data to encode. Never returns null: Mono reads Text when it creates the window.
		/// </summary>
		public override string Text
		{
			get { return this.ocx.Text ?? ""; }
			set { this.ocx.Text = value; }
		}

		public virtual int CountModules
		{
			get { return this.ocx.CountModules; }
		}

		/// <summary>
		/// Accepted and ignored: the stand-in has no licence state, so nothing changes.
		/// </summary>
		public virtual void LicenseMe(string licensee, tag_licKind kind, int licenses, string key, tag_licProduct product)
		{
		}

		public virtual void SaveImage(string fileName, tag_ImageType imageType, int xSize, int ySize, int xRes, int yRes)
		{
			this.ocx.SaveImage(fileName, imageType, xSize, ySize, xRes, yRes);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		internal void RaiseOnClickEvent(object sender, EventArgs e)
		{
			if (this.ClickEvent != null)
				this.ClickEvent(sender, e);
		}

		internal void RaiseOnDblClick(object sender, EventArgs e)
		{
			if (this.DblClick != null)
				this.DblClick(sender, e);
		}

		internal void RaiseOnMouseDownEvent(object sender, _ITBarCodeEvents_MouseDownEvent e)
		{
			if (this.MouseDownEvent != null)
				this.MouseDownEvent(sender, e);
		}

		internal void RaiseOnMouseMoveEvent(object sender, _ITBarCodeEvents_MouseMoveEvent e)
		{
			if (this.MouseMoveEvent != null)
				this.MouseMoveEvent(sender, e);
		}

		internal void RaiseOnMouseUpEvent(object sender, _ITBarCodeEvents_MouseUpEvent e)
		{
			if (this.MouseUpEvent != null)
				this.MouseUpEvent(sender, e);
		}

		internal void RaiseOnBeforeDraw(object sender, EventArgs e)
		{
			if (this.BeforeDraw != null)
				this.BeforeDraw(sender, e);
		}
	}
}
