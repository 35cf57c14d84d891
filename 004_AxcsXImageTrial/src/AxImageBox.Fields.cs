using csXImageTrial;
using System;
using System.Windows.Forms;

namespace AxcsXImageTrial
{
	/// <summary>
	/// The constructor and fields AxImageBox.cs uses. The class id is a placeholder (AxHost needs a
	/// valid GUID string); nothing in the program creates this control.
	/// </summary>
	public partial class AxImageBox
	{
		private IImageBox ocx;

		private AxImageBoxEventMulticaster eventMulticaster;

		private AxHost.ConnectionPointCookie cookie;

		private IImageBoxEvents_OnMouseMoveEventHandler a;

		private IImageBoxEvents_OnMouseUpEventHandler b;

		private IImageBoxEvents_OnMouseDownEventHandler c;

		private EventHandler d;

		private EventHandler f;

		private EventHandler g;

		private EventHandler h;

		private EventHandler i;

		private EventHandler j;

		public AxImageBox() : base("00000000-0000-0000-0000-000000000000")
		{
		}
	}
}
