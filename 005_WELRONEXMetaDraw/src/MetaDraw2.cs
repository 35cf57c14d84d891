/*
 * Wraps a native drawing engine, reached through the m_pMDraw pointer, as a Windows Forms control.
 * Window messages, key events and handle creation and destruction are forwarded to Module1
 * routines, and almost every property and method either reads a field of the native structure or
 * calls a Module1 routine on it. Members that reach the native object test m_pMDraw for null
 * first, so without one, getters return fixed fallbacks and setters, actions and conversions do
 * nothing. Pictures assigned in design mode can be cached in the m_pPic fields, and picture
 * setters route through LoadPicture with a PictureSource naming the target. Callback methods such
 * as _Change and _OnHotSpot wrap their arguments and raise matching .NET events through handler
 * fields guarded by synchronized add and remove accessors.
 */
namespace WELRONEX.MetaDraw
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Windows.Forms;
	using System.Drawing;
	using System.IO;

	using System.Runtime.InteropServices.ComTypes;

	[LicenseProvider(typeof(MetaDrawLicenseProvider))]
	public partial class MetaDraw : Control, IEventSink, ISupportInitialize
	{
		/// <summary>
		/// Offers each message to the native object before the base control sees it. Three Module1
		/// handlers are tried in a fixed order, and the first one that claims the message ends
		/// processing. Only the first handler also sets msg.Result to 1. Unclaimed messages, and
		/// every message while m_pMDraw is null, fall through to base.WndProc.
		/// </summary>
		protected override unsafe void WndProc(ref Message msg)
		{
			if (m_pMDraw != null)
			{
				int uMsg = msg.Msg;
				// WParam and LParam are narrowed to 32 bits here and split into 16-bit words in
				// the calls below.
				uint wParam = (uint)msg.WParam.ToInt32();
				int lParam = msg.LParam.ToInt32();

				// Only the low word of lParam is passed: for lParam 0x00030201 the ushort cast
				// keeps 0x0201. A true return consumes the message and reports 1 back to the
				// sender.
				if (Module1.qs(m_pMDraw, uMsg, (ushort)lParam))
				{
					msg.Result = (IntPtr)1;
					return;
				}
				
				// wParam is split into its low and high words: for wParam 0x00020005 the call
				// receives 5 and 2. A true return skips base processing without touching
				// msg.Result.
				if (Module1.qq(m_pMDraw, uMsg, (ushort)wParam, (ushort)(wParam >> 16)))
					return;
				// This third handler gets the full 32-bit wParam rather than its words.
				if (Module1.qr(m_pMDraw, uMsg, wParam))
					return;
			}
			// Reached when no handler claimed the message or there is no native object, so default
			// control behaviour still runs in those cases.
			base.WndProc(ref msg);
		}

		/// <summary>
		/// The body is empty and base is not called, so Control's default background fill never
		/// runs before painting.
		/// </summary>
		protected override void OnPaintBackground(PaintEventArgs e)
		{
		}

		/// <summary>
		/// Base runs first so that Handle refers to a live window before it is given to the native
		/// object. With no native object, only the base behaviour happens.
		/// </summary>
		protected override unsafe void OnHandleCreated(EventArgs e)
		{
            base.OnHandleCreated(e);

			if (m_pMDraw != null)
			{
				IntPtr hwndOwner = Handle;
				// The window handle is narrowed with ToInt32 before it is passed on.
				Module1.re(m_pMDraw, hwndOwner.ToInt32());
				// Assigning the stored style to itself reruns the BorderStyle setter. The setter
				// rewrites the style bits of the window held in field_556, so a border chosen
				// before any window existed is applied at this point.
				BorderStyle = m_mBorderStyle;
				// Passes the address of field_576 inside the native structure, together with this
				// control instance.
				Module1.rm(&m_pMDraw->field_576, this);
			}
		}

		/// <summary>
		/// Both Module1 calls run before base.OnHandleDestroyed, while the window still exists. The
		/// second call passes null as its second argument.
		/// </summary>
		protected override unsafe void OnHandleDestroyed(EventArgs e)
		{
			CMDrawWrapper* pOldDraw = m_pMDraw;
			if (pOldDraw != null)
			{
				Module1.ack((TMetaDraw*)pOldDraw);
				Module1.rf(m_pMDraw, null);
			}
			base.OnHandleDestroyed(e);
		}

		/// <summary>
		/// OnResize and OnSizeChanged make the same acn call, so the native object hears about a
		/// size change from either notification. Base handlers run first in both.
		/// </summary>
		protected override unsafe void OnResize(EventArgs e)
		{
            base.OnResize(e);

			CMDrawWrapper* pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.acn((TMetaDraw*)pOldDraw);
		}

		/// <summary>
		/// Mirrors OnResize: the base call runs first, then acn runs if there is a native object.
		/// </summary>
		protected override unsafe void OnSizeChanged(EventArgs e)
		{
			base.OnSizeChanged(e);

			CMDrawWrapper* pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.acn((TMetaDraw*)pOldDraw);
		}

		/// <summary>
		/// Base GotFocus handlers run before the native object is notified. With no native object,
		/// this override adds nothing to the base behaviour.
		/// </summary>
		protected override unsafe void OnGotFocus(EventArgs e)
		{
            base.OnGotFocus(e);

			CMDrawWrapper* pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.acm((TMetaDraw*)pOldDraw);
		}

        protected override void OnCursorChanged(EventArgs e)
        {
        }

        /// <summary>
        /// Forwards the key before the base raises KeyDown, so the native side sees it first. The
        /// third argument is a fixed 1, and the modifiers go as their Keys bit values. For example,
        /// Ctrl+A arrives as KeyValue 65 with modifiers 0x20000.
        /// </summary>
        protected override unsafe void OnKeyDown(KeyEventArgs e)
        {
		  	if (m_pMDraw!=null)
		  	{
               Module1.aca((TMetaDraw*)m_pMDraw, (uint)e.KeyValue, 1u, (uint)((int)e.Modifiers));
		  	}
		  	base.OnKeyDown(e);
        }

        /// <summary>
        /// Same argument layout as OnKeyDown, sent to abz when the key is released.
        /// </summary>
        protected override unsafe void OnKeyUp(KeyEventArgs e)
        {
		  	if (m_pMDraw!=null)
		  	{
				Module1.abz((TMetaDraw*)m_pMDraw ,(uint)e.KeyValue, 1u, (uint)((int)e.Modifiers));
		  	}
		  	base.OnKeyUp(e);
        }

        /// <summary>
        /// Unlike the key-down and key-up paths, this passes the character instead of a key code.
        /// Its last argument comes from Module1.GetMouseKeysState rather than from e.Modifiers.
        /// </summary>
        protected override unsafe void OnKeyPress(KeyPressEventArgs e)
        {
		  	if (m_pMDraw!=null)
		  	{
				Module1.aby((TMetaDraw*)m_pMDraw ,e.KeyChar, 1u, Module1.GetMouseKeysState());
		  	}
		  	base.OnKeyPress(e);
        }

	  	/// <summary>
	  	/// ISupportInitialize start hook. It does nothing; the only initialization work is in
	  	/// EndInit.
	  	/// </summary>
	  	public virtual void BeginInit()
	  	{
	  		
	  	}

	  	/// <summary>
	  	/// Runs wk after the designer has assigned its properties, but only while field_412 of the
	  	/// native object is zero. A nonzero field_412 or a missing native object makes this a
	  	/// no-op.
	  	/// </summary>
	  	public virtual unsafe void EndInit()
	  	{
	  		CMDrawWrapper* pOldDraw = m_pMDraw;
	  		if (pOldDraw != null && pOldDraw->field_412 == 0)
	  			Module1.wk((TMetaDraw*)pOldDraw);
	  	}

		/// <summary>
		/// Keeps the four arrow keys inside the control. Windows Forms otherwise treats arrow
		/// presses as dialog navigation and can move focus to another control before WndProc sees
		/// the key.
		/// </summary>
		public override unsafe bool PreProcessMessage(ref Message msg)
		{
			if (m_pMDraw != null)
			{
				uint uMsg = (uint)msg.Msg;
				// Only key-down and key-up messages are examined; character and other messages go
				// straight to the base.
				if (uMsg == (uint)Win32Message.WM_KEYDOWN || uMsg == (uint)Win32Message.WM_KEYUP)
				{
					uint wParam = (uint)msg.WParam.ToInt32();
					switch (wParam)
					{
					case 37 /*ARROW LEFT */:
					case 38 /*ARROW UP */:
					case 39 /*ARROW RIGHT */:
					case 40 /*ARROW DOWN */:
						{
							IntPtr hwndThis = msg.HWnd;
							int lParam = (int)msg.LParam;

							// The message is re-sent to the same window with its original
							// parameters. It reaches WndProc synchronously, and from there the
							// native handlers.
							Module1.SendMessageW(hwndThis.ToInt32(), uMsg, wParam, lParam);

							// Returning true tells Windows Forms the message was handled, which
							// stops the usual dialog-key processing for that arrow.
							return true;
						}
					}
				}
			}
			return base.PreProcessMessage(ref msg);
		}

        /// <summary>
        /// The value is always stored in m_mBorderStyle, even with no native object, so that
        /// OnHandleCreated can apply it later. The getter returns only this stored value, not the
        /// live window style.
        /// </summary>
        [Category("Appearance")]
        [Description("Determines control's window border style")]
        [DefaultValue(System.Windows.Forms.BorderStyle.Fixed3D)]
        [MDSerializable()]
		public unsafe System.Windows.Forms.BorderStyle BorderStyle
		{
			get
			{
				return m_mBorderStyle;
			}
			set
			{
				m_mBorderStyle = value;
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					// The window whose styles are edited comes from field_556 of the native
					// structure, not from this control's Handle.
					HWND__* hwndOwner = pOldDraw->field_556;
					// Indexes -16 and -20 are the Win32 style and extended-style slots. Both are
					// read first so that unrelated bits survive the edit.
					uint dwStyle = (uint)Module1.GetWindowLongW(hwndOwner, -16);
					uint dwExStyle = (uint)Module1.GetWindowLongW(hwndOwner, -20);
					switch (value)
					{
					// FixedSingle sets WS_BORDER (8388608) and clears the client-edge extended bit
					// (512). Since 4294966783 is the complement of 512, the AND removes only that
					// bit.
					case System.Windows.Forms.BorderStyle.FixedSingle:
						dwStyle |= 8388608u;
						dwExStyle &= 4294966783u;
						break;
					// Fixed3D is the reverse: 4286578687 is the complement of 8388608, so the
					// plain border is cleared while the client edge is turned on.
					case System.Windows.Forms.BorderStyle.Fixed3D:
						dwStyle &= 4286578687u;
						dwExStyle |= 512u;
						break;
					// None, or any other value, clears both bits so the window has neither frame.
					default:
						dwStyle &= 4286578687u;
						dwExStyle &= 4294966783u;
						break;
					}
					Module1.SetWindowLongW(hwndOwner, -16, (int)dwStyle);
					Module1.SetWindowLongW(hwndOwner, -20, (int)dwExStyle);
					// Style changes take effect only after SetWindowPos. Flags 311 keep the
					// position, size and z-order, skip activation, and include the frame-changed
					// bit so the non-client area is recalculated.
					Module1.SetWindowPos(hwndOwner, 0, 0, 0, 0, 0, 311u);
				}
			}
		}

		/// <summary>
		/// Read from bit 0 of field_296, inverted, so the getter is true when that bit is clear.
		/// For field_296 = 6, bit 0 is 0 and Redraw reads true; for 7 it reads false. The setter
		/// does not touch the bit itself but passes 1 or 0 to aaq.
		/// </summary>
		[Category("Appearance")]
		[Browsable(false)]
		[Description("Determines whether or not to repaint picture after any changes")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe bool Redraw
		{
			get
			{
				CMDrawWrapper* pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper == null) ? false : ((pDrawwrapper->field_296 & 1) == 0));
			}
			set
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					Module1.aaq((TMetaDraw*)pOldDraw, (value ? true : false) ? 1 : 0);
				}
			}
		}

		/// <summary>
		/// Stored as a plain int in field_300 with no follow-up call. The enum is not
		/// range-checked, so any int cast to RepaintType is written as is.
		/// </summary>
		[Category("Appearance")]
		[DefaultValue(RepaintType.Buffered)]
		[Description("Determines the painting method for the picture")]
		[MDSerializable()]
		public unsafe RepaintType Repaint
		{
			get
			{
				CMDrawWrapper* pDrawwrapper = m_pMDraw;
				return (pDrawwrapper!=null)? (RepaintType)(pDrawwrapper->field_300): RepaintType.Normal;
			}
			set
			{
				CMDrawWrapper* pDrawwrapper = m_pMDraw;
				if (pDrawwrapper != null)
					pDrawwrapper->field_300 = (int)value;

			}
		}
		
		/// <summary>
		/// Writes field_304 and then calls abs with 10 and 0. The same call follows the direct
		/// field writes in ShowInvisible, PictureOptions, EditFlags, ScrollBars and the grid
		/// setters.
		/// </summary>
		[Category("Appearance")]
		[DefaultValue(OpenDrawStyle.Full)]
		[MDSerializable()]
		[Description("Determines which part of the picture will be re-painted.")]
		public unsafe OpenDrawStyle OpenDraw
		{
			get
			{
				CMDrawWrapper* pDrawwrapper = m_pMDraw;
				return (pDrawwrapper!=null) ?(OpenDrawStyle)(pDrawwrapper->field_304): OpenDrawStyle.Full;
			}
			set
			{
				CMDrawWrapper* pDrawwrapper = m_pMDraw;
				if (pDrawwrapper != null)
				{
					TMetaDraw* pMDraw = (TMetaDraw*)pDrawwrapper;
					pDrawwrapper->field_304 = (int)value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Any nonzero field_384 reads as true. The setter stores exactly 1 or 0, then makes the
		/// same abs call as OpenDraw.
		/// </summary>
		[Category("Appearance")]
		[DefaultValue((false))]
		[Description("Determines whether to show invisible objects")]
		[MDSerializable()]
		public unsafe bool ShowInvisible
		{
			get
			{
				CMDrawWrapper* pDrawwrapper = m_pMDraw;
				return (pDrawwrapper != null) ? (0 != pDrawwrapper->field_384): false;
			}
			set
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
                    TMetaDraw* pMDraw = (TMetaDraw*)pOldDraw;
					pOldDraw->field_384 = (value ? true : false) ? 1 : 0;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}
		
		/// <summary>
		/// Serves the designer's About editor. The getter returns a fixed value, and any
		/// assignment, whatever its value, calls rg exactly as ShowAboutBox does.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Editor(typeof(AboutPropEditor), typeof(UITypeEditor))]
		[Description("Returns version information about the MetaDraw control")]
		[TypeConverter(typeof(AboutPropConverter))]
		public unsafe int About
		{
			get
			{
				return 0x4E21;
			}
			set
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					Module1.rg(pOldDraw);
				}
			}
		}

		/// <summary>
		/// Written straight into field_560 with no follow-up call. With no native object, the
		/// getter reports Pixels.
		/// </summary>
		[Browsable(false)]
		[DefaultValue(ScaleUnits.Twips)]
		[Description("Determines measurement units for control's properties")]
		public unsafe ScaleUnits ScaleUnits
		{
			set
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_560 = (int)value;
			}
			get
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				return (pOldDraw!=null) ? (ScaleUnits)(pOldDraw->field_560): ScaleUnits.Pixels;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Description("Return the width of control's visible area")]
		public float ClientWidth
		{
			get
			{
				return get_ClientWidth(ClientFlags.Default);
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Description("Return the height of control's visible area")]
		public float ClientHeight
		{
			get
			{
				return get_ClientHeight(ClientFlags.Default);
			}
		}

		/// <summary>
		/// Access is asymmetric: the getter reads field_48 directly, while the setter goes through
		/// aav instead of writing the field.
		/// </summary>
		[Description("Determines the type of mouse pointer, which will be used inside the control")]
		[MDSerializable()]
		[DefaultValue(MousePointer.Default)]
		public unsafe MousePointer MousePointer
		{
			get
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				return (pOldDraw != null) ? (MousePointer)pOldDraw->field_48: MousePointer.Default;
			}
			set
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aav((TMetaDraw*)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// Same asymmetry as MousePointer: the getter reads field_60 and the setter calls aau.
		/// </summary>
		[DefaultValue(AutoScaleMode.User)]
        [Description("Determines whether the picture image is automatically scaled to fit in the display window")]
		[MDSerializable()]
		public unsafe AutoScaleMode AutoScale
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (AutoScaleMode)pOldDraw->field_60 : AutoScaleMode.User);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aau((TMetaDraw *)pOldDraw, (int)value);
			}
		}

        /// <summary>
        /// Stored as 1 or 0 in field_548 with no follow-up call, unlike OpenDraw and ShowInvisible.
        /// </summary>
        [MDSerializable()]
        [Description("Determines whether the picture image is automatically centered while zooming")]
        [DefaultValue((false))]
		public unsafe bool ZoomCentering
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? ((pDrawwrapper->field_548 != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_548 = (value ? true : false) ? 1 : 0;
			}
		}

		/// <summary>
		/// Both directions go through Module1, with aat to read and aas to write. With no native
		/// object, the getter reports 0.
		/// </summary>
		[Description("Determines the picture zoom factor")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe float ZoomFactor
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.aat((TMetaDraw *)pDrawwrapper) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aas((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// The getter reads field_380 directly, while the setter passes 1 or 0 to aar instead of
		/// writing the field.
		/// </summary>
		[MDSerializable()]
		[Description("Determines whether MetaDraw handles hotspot objects")]
		[DefaultValue((false))]
		public unsafe bool HotSpots
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? ((pDrawwrapper->field_380 != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aar((TMetaDraw *)pOldDraw, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// Flags are kept as a raw int in field_80, so combined ModificationFlags values are stored
		/// and returned unchanged.
		/// </summary>
		[Description("Determines the control modification flags")]
		[DefaultValue(ModificationFlags.Default)]
		[MDSerializable()]
		public unsafe ModificationFlags Modifications
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (ModificationFlags)pOldDraw->field_80 : ModificationFlags.Default);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_80 = (int)value;
			}
		}

		/// <summary>
		/// Setting this only writes field_20. Nothing is converted or exported at that moment.
		/// </summary>
		[Description("Determines the type of picture to export")]
		[Category("Pictures")]
		[MDSerializable()]
		[DefaultValue(typeof(PictureType), "MetaDraw")]
		public unsafe PictureType PictureType
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? ((PictureType)pDrawwrapper->field_20) : PictureType.Default);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_20 = (int)value;
			}
		}

		/// <summary>
		/// A flag in field_372 that callers can read and clear by assigning false. It is stored as
		/// 1 or 0.
		/// </summary>
		[Browsable(false)]
		[Description("Determines whether the main type was change")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("Pictures")]
		public unsafe bool PictureChanged
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? ((pDrawwrapper->field_372 != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_372 = (value ? true : false) ? 1 : 0;
			}
		}

		/// <summary>
		/// Converts between control units and the native integer form. The getter reads the offset
		/// with abj and turns it into a float with pn. The setter converts with pm and passes the
		/// result to abv with selector 0. X-direction properties in this class use the pm/pn pair,
		/// and Y-direction ones use po/pp.
		/// </summary>
		[Description("Determines the X-offset of the main picture in the visible area")]
		[DefaultValue(0f)]
		[MDSerializable()]
		[Category("Pictures")]
		public unsafe float PicXOfs
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.pn(m_pMDraw, (int)Module1.abj((TMetaDraw *)pOldDraw)) : 0f);
			}

			set 
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					// If pm yields a fractional value, the int cast truncates it toward zero
					// before abv sees it.
					int jofs = (int)Module1.pm(pOldDraw, value);
					Module1.abv((TMetaDraw *)m_pMDraw, jofs, 0u);
				}
			}
		}

		/// <summary>
		/// Y counterpart of PicXOfs: abi reads the offset, pp and po convert it, and abv receives
		/// selector 1.
		/// </summary>
		[Description("Determines the Y-offset of the main picture in the visible area")]
		[DefaultValue(0f)]
		[Category("Pictures")]
		[MDSerializable()]
		public unsafe float PicYOfs
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.pp(m_pMDraw, (int)Module1.abi((TMetaDraw *)pOldDraw)) : 0f);
			}

			set 
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					int jofs = (int)Module1.po(pOldDraw, value);
					Module1.abv((TMetaDraw *)m_pMDraw, jofs, 1u);
				}
			}
		}

		/// <summary>
		/// Shares abv with the offset setters, using selector 2. The getter reads the value through
		/// abh.
		/// </summary>
		[Description("Determines he visible width of the picture")]
		[DefaultValue(5760f)]
		[Category("Pictures")]
		[MDSerializable()]
		public unsafe float PicXSize
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.pn(m_pMDraw, (int)Module1.abh((TMetaDraw *)pOldDraw)) : 0f);
			}

			set 
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					int jofs = (int)Module1.pm(pOldDraw, value);
					Module1.abv((TMetaDraw *)m_pMDraw, jofs, 2u);
				}
			}
		}

		/// <summary>
		/// Selector 3 on abv. The Y conversions po and pp apply, as for PicYOfs.
		/// </summary>
		[Description("Determines the visible height of the picture")]
		[DefaultValue(5760f)]
		[Category("Pictures")]
		[MDSerializable()]
		public unsafe float PicYSize
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.pp(m_pMDraw, (int)Module1.abg((TMetaDraw *)pOldDraw)) : 0f);
			}

			set 
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					int jofs = (int)Module1.po(pOldDraw, value);
					Module1.abv((TMetaDraw *)m_pMDraw, jofs, 3u);
				}
			}
		}

		/// <summary>
		/// Logical coordinates need no unit conversion, so the value goes straight to abt.
		/// Selectors 0 to 3 on abt belong to PicLeft, PicTop, PicWidth and PicHeight in that order.
		/// </summary>
		[Description("Determines left picture offset in a logical coordinate system")]
		[DefaultValue(0)]
		[Category("Pictures")]
		public unsafe int PicLeft
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (int)Module1.abf((TMetaDraw *)pDrawwrapper) : 0);
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abt((TMetaDraw*)pOldDraw, value, 0u);
			 
			}
		}

		/// <summary>
		/// Selector 1 on abt when written, and read back through abe.
		/// </summary>
		[Description("Determines top picture offset in a logical coordinate system")]
		[DefaultValue(0)]
		[Category("Pictures")]
		public unsafe int PicTop
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.abe((TMetaDraw *)pDrawwrapper) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abt((TMetaDraw *)pOldDraw, value, 1u);
			}
		}

		/// <summary>
		/// Selector 2 on abt, read through abd. The value is in logical units, unlike PicXSize,
		/// which goes through pm.
		/// </summary>
		[Description("Determines the picture XSize in a logical coordinate system")]
		[DefaultValue(1000)]
		[Category("Pictures")]
		public unsafe int PicWidth
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.abd((TMetaDraw *)pDrawwrapper): 0);
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abt((TMetaDraw*)pOldDraw, value, 2u);
			}
		}

		/// <summary>
		/// Selector 3 on abt, read through abc.
		/// </summary>
		[Description("Determines the picture YSize in a logical coordinate system")]
		[DefaultValue(1000)]
		[Category("Pictures")]
		public unsafe int PicHeight
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.abc((TMetaDraw *)pDrawwrapper) : 0);
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abt((TMetaDraw*)pOldDraw, value, 3u);
			}
		}

		/// <summary>
		/// Uses abu, a different setter from the visible-size properties. Selector 0 is the width,
		/// and the X conversions pm and pn apply.
		/// </summary>
		[Description("Determines the physical width of the picture")]
		[DefaultValue(5760f)]
		[Category("Pictures")]
		public unsafe float OrigWidth
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.pn(m_pMDraw, (int)Module1.abb((TMetaDraw *)pOldDraw)) : 0f);
			}
			set 
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					int jofs = (int)Module1.pm(pOldDraw, value);
					Module1.abu((TMetaDraw *)m_pMDraw, jofs, 0u);
				}
			}
		}

		/// <summary>
		/// Selector 1 on abu, with the Y conversions po and pp.
		/// </summary>
		[Description("Determines the physical height of the picture")]
		[DefaultValue(5760f)]
		[Category("Pictures")]
		public unsafe float OrigHeight
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.pp(m_pMDraw, (int)Module1.aba((TMetaDraw *)pOldDraw)) : 0f);
			}
			set 
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					int jofs = (int)Module1.po(pOldDraw, value);
					Module1.abu((TMetaDraw *)m_pMDraw, jofs, 1u);
				}
			}
		}

		/// <summary>
		/// Flags are written to field_16, followed by the abs call. With no native object, the
		/// getter returns 0, meaning no flags are set.
		/// </summary>
		[Description("Specifies some additional flags for picture manipulating")]
		[DefaultValue(PictureFlags.InvertDXF)]
		[MDSerializable()]
		[Category("Pictures")]
		public unsafe PictureFlags PictureOptions
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (PictureFlags)pDrawwrapper->field_16 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_16 = (int)value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Colors cross the native boundary in OLE form. ToOle(Color.Red) gives 0x000000FF, with
		/// red in the low byte, and FromOle reverses it. The getter reads field_24 directly, while
		/// the setter goes through aaz instead of writing the field.
		/// </summary>
		[Description("Determines the main picture background color")]
		[DefaultValue(typeof(Color), "Window")]
        [Category("Background")]
		[MDSerializable()]
		public unsafe Color PicBackColor
		{
			get
			{
				return ((m_pMDraw != null) ? ColorTranslator.FromOle(m_pMDraw->field_24) : Color.Black);
			}
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.aaz((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// Same pattern as PicBackColor, using field_28 for reading and aay for writing.
		/// </summary>
		[Description("Determines the color of the border around the main picture")]
		[Category("Background")]
		[MDSerializable()]
		[DefaultValue(typeof(Color), "ActiveBorder")]
		public unsafe Color PicBorderColor
		{
			get
			{
				return ((m_pMDraw != null) ? ColorTranslator.FromOle(m_pMDraw->field_28) : Color.Black);
			}
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.aay((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// Both directions go through Module1 (zg to read, zf to write); no field is touched here.
		/// </summary>
		[DefaultValue(typeof(GradientStyle), "None")]
		[Category("Background")]
		[Description("Determines the background gradient style")]
		[MDSerializable()]
		public unsafe GradientStyle GradientStyle
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (GradientStyle)Module1.zg((TMetaDraw *)pOldDraw) : GradientStyle.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zf((TMetaDraw *)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// Read with ze and written with zd, passing the enum as its int value.
		/// </summary>
		[Description("Determines the background image alignment")]
		[Category("Background")]
		[MDSerializable()]
		[DefaultValue(typeof(BackPictureAlignments), "LeftTop")]
		public unsafe BackPictureAlignments BackPictureAlignment
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (BackPictureAlignments)Module1.ze((TMetaDraw *)pOldDraw) : BackPictureAlignments.LeftTop);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zd((TMetaDraw *)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// The getter reads field_68, while the setter goes through abk, so a mode change is not a
		/// plain field write.
		/// </summary>
		[Description("Gets/Changes current edit mode")]
		[Category("Editing")]
		[MDSerializable()]
		[DefaultValue(EditMode.View)]
		public unsafe EditMode EditMode
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (EditMode)pOldDraw->field_68 : EditMode.View);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abk((TMetaDraw *)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// Kept as a 16-bit value. The short cast wraps values outside -32768 to 32767, so 40000 is
		/// stored and read back as -25536.
		/// </summary>
		[Description("Determines the mouse sensitivity when it is clicked upon the object")]
		[Category("Editing")]
		[MDSerializable()]
		[DefaultValue(3)]
		public unsafe int HitSensitivity
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (short)pDrawwrapper->field_56 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_56 = (short)value;
			}
		}

		/// <summary>
		/// Both directions use Module1 calls, aax and aaw. The getter reports 0 without a native
		/// object.
		/// </summary>
		[DefaultValue(6f)]
		[Category("Editing")]
		[MDSerializable()]
		[Description("Determines the size of selection markers (in points)")]
		public unsafe float MarkerSize
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.aax((TMetaDraw *)pDrawwrapper) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aaw((TMetaDraw *)pOldDraw, value);
			}
		}

		public System.Drawing.Color get_MarkerColor(MarkerType marker)
		{
			return System.Drawing.Color.Black;
		}

		public void set_MarkerColor(MarkerType marker, System.Drawing.Color col)
		{
		}
		/// <summary>
		/// Written to field_72, then the abs call follows. With no native object, the getter
		/// reports EditFlags.None.
		/// </summary>
		[DefaultValue(EditFlags.All)]
		[Category("Editing")]
		[Description("Determines mouse actions which are enabled in editing mode")]
		[MDSerializable()]
		public unsafe EditFlags EditFlags
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (EditFlags)pOldDraw->field_72 : EditFlags.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_72 = (int)value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Kept as a raw int in field_76 with no follow-up call.
		/// </summary>
		[Description("Determines which events can be triggered")]
		[DefaultValue(EventMasks.All)]
		[MDSerializable()]
		[Category("Editing")]
		public unsafe EventMasks EventMask
		{
			get
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (EventMasks)pOldDraw->field_76 : EventMasks.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_76 = (int)value;
			}
		}

		/// <summary>
		/// Stored in field_352 with no follow-up call.
		/// </summary>
		[MDSerializable()]
		[Description("Determines whether to allow the user to drag (scroll) the picture using the mouse")]
		[DefaultValue(ScrollType.RightMiddle)]
		[Category("Scrolling")]
		public unsafe ScrollType ScrollMouse
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (ScrollType)pOldDraw->field_352 : ScrollType.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_352 = (int)value;
			}
		}

		/// <summary>
		/// Only stored as 1 or 0 in field_356. PreProcessMessage forwards arrow keys whether or not
		/// this flag is set.
		/// </summary>
		[DefaultValue((false))]
        [Category("Scrolling")]
        [Description("Determines whether the picture is scrolled by the keyboard")]
        [MDSerializable()]
		public unsafe bool ScrollKeyboard
		{
			get
			{
                CMDrawWrapper* pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (pDrawwrapper->field_356 != 0) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_356 = (value ? true : false) ? 1 : 0;
			}
		}

		/// <summary>
		/// Written to field_32, then the abs call follows, as in the other direct display setters.
		/// </summary>
		[DefaultValue(typeof(ScrollBarStyle), "Auto95")]
        [Category("Scrolling")]
        [Description("Determines whether or not to show the scrollbars")]
        [MDSerializable()]
        public unsafe ScrollBarStyle ScrollBars
		{
			get
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (ScrollBarStyle)pOldDraw->field_32 : ScrollBarStyle.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_32 = (int)value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Its fallback with no native object is true. Any nonzero field_348 also reads as true.
		/// </summary>
		[DefaultValue(typeof(bool), "True")]
        [Category("Scrolling")]
        [Description("Determines whether or not to check that the picture inside the visible area")]
        [MDSerializable()]
        public unsafe bool ScrollCheck
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? ((pDrawwrapper->field_348 != 0) ? true : false) : true);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_348 = (value ? true : false) ? 1 : 0;
			}
		}
		
		/// <summary>
		/// The enum is narrowed to short before being stored in field_360, then the abs call
		/// follows.
		/// </summary>
		[Description("Determines how to display a grid")]
		[DefaultValue(typeof(GridView), "None")]
		[Category("Grid")]
		[MDSerializable()]
		public unsafe GridView GridShow
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (GridView)pDrawwrapper->field_360 : GridView.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_360 = (short)value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Also stored as a short, in field_362, followed by the same abs call as GridShow.
		/// </summary>
		[DefaultValue(typeof(GridStyle), "Dots")]
		[Description("Determines the grid style")]
		[Category("Grid")]
		[MDSerializable()]
		public unsafe GridStyle GridStyle
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (GridStyle)pDrawwrapper->field_362 : GridStyle.Dots);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_362 = (short)value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Unlike the picture colors, the OLE value is written straight into field_364, followed by
		/// the abs call, instead of going through a dedicated Module1 setter.
		/// </summary>
		[Description("Determines the color of the grid elements")]
		[Category("Grid")]
		[MDSerializable()]
		[DefaultValue(typeof(Color), "Black")]
		public unsafe Color GridColor
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? ColorTranslator.FromOle(pDrawwrapper->field_364) : Color.Black);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_364 = (int)col;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Stored as 1 or 0 in field_368 with no follow-up call.
		/// </summary>
		[Category("Grid")]
		[MDSerializable()]
		[DefaultValue(false)]
		[Description("Determines whether or not to align object coordinates to the grid")]
		public unsafe bool GridAlign
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
                return ((pDrawwrapper != null) ? (pDrawwrapper->field_368 != 0) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_368 = (value ? true : false) ? 1 : 0;
			}
		}

		/// <summary>
		/// Spacing in picture logical units, stored as given in field_36. There is no range check,
		/// so zero or negative values reach the native structure unchanged.
		/// </summary>
		[DefaultValue(20)]
		[Category("Grid")]
		[MDSerializable()]
		[Description("Determine the distance between grid markers in picture logical units")]
		public unsafe int GridWidth
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? pDrawwrapper->field_36 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_36 = value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// Vertical spacing in field_40, handled exactly like GridWidth.
		/// </summary>
		[Description("Determine the distance between grid markers in picture logical units")]
		[DefaultValue(20)]
		[Category("Grid")]
		[MDSerializable()]
		public unsafe int GridHeight
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? pDrawwrapper->field_40 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					TMetaDraw *pMDraw = (TMetaDraw *)pOldDraw;
					pOldDraw->field_40 = value;
					Module1.abs(pMDraw, 10, 0);
				}
			}
		}

		/// <summary>
		/// The export margins and sizes are plain ints in fields 328, 332, 336 and 340. They have
		/// no unit conversion and no follow-up call.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Determines left margin offset of the exported (printed) picture")]
        [Browsable(false)]
		[MDSerializable()]
		[Category("Export")]
		public unsafe int ExportLeft
		{
			get
			{
				var drapper=m_pMDraw;
				return ((drapper != null) ? drapper->field_328 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_328 = value;
			}
		}

		/// <summary>
		/// Second of the four export values, kept in field_332.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[MDSerializable()]
		[Description("Determines top margin offset of the exported (printed) picture")]
		[Category("Export")]
		[Browsable(false)]
		public unsafe int ExportTop
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? pDrawwrapper->field_332 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_332 = value;
			}
		}

		/// <summary>
		/// Third export value, kept in field_336.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[MDSerializable()]
		[Description("Determines the width of the exported (printed) picture")]
		[Category("Export")]
		[Browsable(false)]
		public unsafe int ExportWidth
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? pDrawwrapper->field_336 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_336 = value;
			}
		}

		/// <summary>
		/// Fourth export value, kept in field_340.
		/// </summary>
		[Description("Determines the height of the exported (printed) picture")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[MDSerializable()]
		[Category("Export")]
		public unsafe int ExportHeight
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? pDrawwrapper->field_340 : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_340 = value;
			}
		}

		/// <summary>
		/// Clip values are converted like the picture offsets (pm/pn for X, po/pp for Y). They are
		/// written straight into fields 312 to 324 without a Module1 setter.
		/// </summary>
		[Browsable(false)]
		[MDSerializable()]
		[Category("Export")]
		[Description("Specifies a clipping area of the main picture")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe float ClipLeft
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (float)Module1.pn(pDrawwrapper, pDrawwrapper->field_312) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					m_pMDraw->field_312 = (int)Module1.pm(pOldDraw, value);
			}
		}

		/// <summary>
		/// Y conversion pair for field_316: po on write and pp on read.
		/// </summary>
		[MDSerializable()]
		[Category("Export")]
		[Browsable(false)]
		[Description("Specifies a clipping area of the main picture")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe float ClipTop
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (float)Module1.pp(pDrawwrapper, pDrawwrapper->field_316) : 0);
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					m_pMDraw->field_316 = (int)Module1.po(pOldDraw, value);
			}
		}

		/// <summary>
		/// Width of the clip area in field_320, using the X conversions.
		/// </summary>
		[Browsable(false)]
		[MDSerializable()]
		[Category("Export")]
		[Description("Specifies a clipping area of the main picture")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe float ClipWidth
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (float)Module1.pn(pDrawwrapper, pDrawwrapper->field_320) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					m_pMDraw->field_320 = (int)Module1.pm(pOldDraw, value);
			}
		}

        /// <summary>
        /// Height of the clip area in field_324, using the Y conversions.
        /// </summary>
        [Description("Specifies a clipping area of the main picture")]
        [MDSerializable()]
        [Browsable(false)]
		[Category("Export")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe float ClipHeight
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (float)Module1.pp(pDrawwrapper, pDrawwrapper->field_324) : 0f);
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					m_pMDraw->field_324 = (int)Module1.po(pOldDraw, value);
			}
		}

        /// <summary>
        /// Flags kept as a raw int in field_308.
        /// </summary>
        [Description("Determines how to export objects when printing or exporting pictures")]
        [MDSerializable()]
		[Browsable(false)]
		[Category("Export")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe ExportFlags ExportOptions
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? (ExportFlags)pDrawwrapper->field_308 : ExportFlags.Default);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					pOldDraw->field_308 = (int)value;
			}
		}

		/// <summary>
		/// Write-only. The int handle goes to aao, and there is no getter to read it back.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Provides a handle to a temporary Device Context that will be imported into MetaDraw later")]
        [Category("Export")]
        [Browsable(false)]

        public unsafe int MetaDC
		{
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aao((TMetaDraw *)pOldDraw, value);
			}
		}
		
		/// <summary>
		/// Write-only. The int value goes to aam.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Determines a logical palette that is used for displaying the current picture")]
		[Category("Export")]
        
        public unsafe int Hpal
		{
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aam((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// A float stored directly in field_392. The getter returns 0 with no native object.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Specifies scale factor for imported DXF files")]
        [Browsable(false)]
        [Category("Export")]
		public unsafe float DXFScaleFactor
		{
			get
			{
				return m_pMDraw != null ? m_pMDraw->field_392 : 0.0f;
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
                if (pOldDraw != null)
                {
                    pOldDraw->field_392 = value;
                }					
			}
		}

		/// <summary>
		/// Read through st and written through tz. The setter passes the enum as an unsigned int.
		/// </summary>
		[Description("Specifies the way in which object's attributes are combined with the colors already on the display surface")]
		[DefaultValue(typeof(DrawMode), "CopyPen")]
		[Category("Attributes")]
		[MDSerializable()]
		public unsafe DrawMode DrawMode
		{
			get
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				return ((pOldDraw != null)? (DrawMode)(int)Module1.st((TMetaDraw*)pOldDraw) : DrawMode.CopyPen);
			}
            set
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
				{
					Module1.tz((TMetaDraw *)pOldDraw, (uint)((int)value));
				}
			}
		}

		/// <summary>
		/// Read through su. The setter narrows the enum to short for ua.
		/// </summary>
		[Description("Determines whether the object's border or background is transparent or opaque")]
		[DefaultValue(typeof(BackStyle), "Transparent")]
		[Category("Attributes")]
		[MDSerializable()]
        public unsafe BackStyle BackStyle
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (BackStyle)Module1.su((TMetaDraw *)pOldDraw) : BackStyle.Transparent);
			}
            set
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
				{
                    Module1.ua((TMetaDraw *)pOldDraw, (short)((int)value));
				}
			}
		}

		/// <summary>
		/// Overrides Control.BackColor so that the value lives only in the native object. The
		/// setter converts to OLE form and calls ub, and the base control's own BackColor is never
		/// assigned.
		/// </summary>
		[Description("Determines the background color of objects other than bitmaps")]
		[DefaultValue(typeof(Color), "Gray")]
		[Category("Attributes")]
		[MDSerializable()]
		public unsafe override Color BackColor
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ColorTranslator.FromOle((int)Module1.sv((TMetaDraw *)pOldDraw)) : Color.White);
			}
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.ub((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// Read with sw. The setter narrows the enum to short for uc.
		/// </summary>
		[DefaultValue(typeof(LineStyle), "Solid")]
		[Category("Attributes")]
		[Description("Determines the line or border styles")]
		[MDSerializable()]
		public unsafe LineStyle LineStyle
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (LineStyle)Module1.sw((TMetaDraw *)pOldDraw) : LineStyle.Solid);
			}
            set
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
				{
                    Module1.uc((TMetaDraw *)pOldDraw, (short)((int)value));
				}
			}
		}

		/// <summary>
		/// The float goes to ud unchanged, and the getter returns 0 with no native object.
		/// </summary>
		[DefaultValue(1f)]
		[Category("Attributes")]
		[MDSerializable()]
		[Description("Determines the width of the line or the object border width")]
		public unsafe float LineWidth
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.sx((TMetaDraw *)pOldDraw) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.ud((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Read with sy and written with ue, both in OLE color form.
		/// </summary>
		[DefaultValue(typeof(Color), "Black")]	
        [Category("Attributes")]
        [Description("Determines the color of a line or of an object border")]
        [MDSerializable()]
		public unsafe Color LineColor
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ColorTranslator.FromOle((int)Module1.sy((TMetaDraw *)pOldDraw)) : Color.Black);
			}
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.ue((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// Read with ta. The setter narrows the enum to short for uf.
		/// </summary>
		[DefaultValue(typeof(FillStyle), "Solid")]
        [Category("Attributes")]
        [Description("Determines the method used to fill object")]
        [MDSerializable()]
		public unsafe FillStyle FillStyle
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (FillStyle)Module1.ta((TMetaDraw *)pOldDraw) : FillStyle.Solid);
			}
            set
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
				{
                    Module1.uf((TMetaDraw *)pOldDraw, (short)((int)value));
				}
			}
		}

		/// <summary>
		/// Read with tb and written with ug in OLE form. The fallback without a native object is
		/// White.
		/// </summary>
		[Category("Attributes")]
		[Description("Determines the color used to fill in objects")]
		[MDSerializable()]
		[DefaultValue(typeof(Color), "White")]
		public unsafe Color FillColor
		{
            get
            {
                CMDrawWrapper* pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? ColorTranslator.FromOle((int)Module1.tb((TMetaDraw *)pOldDraw)) : Color.White);
            }
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.ug((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// Read with tl and written with uq in OLE form.
		/// </summary>
		[Description("Specifies the color of the characters for the text object")]
		[DefaultValue(typeof(Color), "Black")]
		[MDSerializable()]
		[Category("Text")]
		public unsafe Color TextColor
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ColorTranslator.FromOle((int)Module1.tl((TMetaDraw *)pOldDraw)) : Color.Black);
			}
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.uq((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// Read with tm. The setter narrows the enum to short for ur.
		/// </summary>
		[DefaultValue(typeof(TextHAlign), "Left")]
		[Category("Text")]
		[MDSerializable()]
		[Description("Determines how text will be aligned in horizontal direction")]
		public unsafe TextHAlign TextHAlign
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (TextHAlign)Module1.tm((TMetaDraw *)pOldDraw) : TextHAlign.Left);
			}
            set
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
				{
                    Module1.ur((TMetaDraw *)pOldDraw, (short)((int)value));
				}
			}
		}

		/// <summary>
		/// Read with tn. The setter narrows the enum to short for us.
		/// </summary>
		[DefaultValue(typeof(TextVAlign), "Top")]
		[Category("Text")]
		[MDSerializable()]
		[Description("Determines how text will be aligned in vertical direction")]
		public unsafe TextVAlign TextVAlign
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (TextVAlign)Module1.tn((TMetaDraw *)pOldDraw) : TextVAlign.Top);
			}
            set
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
				{
                    Module1.us((TMetaDraw *)pOldDraw, (short)((int)value));
				}
			}
		}

		/// <summary>
		/// Overrides Control.Text. In design mode the getter returns null without touching the
		/// native object. Otherwise pf turns the native string from aal into a .NET string. The
		/// setter passes the string to SetText in design mode as well.
		/// </summary>
		[Description("Sets/Returns the text string for the text objects")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("Text")]
		[Browsable(false)]
		public unsafe override String Text
		{
			get
			{
				if (DesignMode)
					return null;
				CMDrawWrapper* pOldDraw = m_pMDraw;
				return ((pOldDraw != null)? Module1.pf(Module1.aal((TMetaDraw*)pOldDraw)) : null);
			}
			set
			{
				CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.SetText((TMetaDraw*)pOldDraw, value);
			}
		}

		/// <summary>
		/// Read with to. The setter narrows the enum to short for ut.
		/// </summary>
		[Description("Specifies the style of a text object")]
		[MDSerializable()]
		[Category("Text")]
		[DefaultValue(typeof(TextStyle), "Standard")]
		public unsafe TextStyle TextStyle
		{
            get
            {
                CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (TextStyle)Module1.to((TMetaDraw *)pOldDraw) : TextStyle.Standard);
            }
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.ut((TMetaDraw *)pOldDraw, (short)((int)value));
			}
		}

		/// <summary>
		/// A float angle passed unchanged between tc (read) and uh (write).
		/// </summary>
		[Description("Specifies the rotation angle, in degrees, of the text object")]
		[DefaultValue(0f)]
		[MDSerializable()]
		[Category("Font")]
        public unsafe float FontOrient
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.tc((TMetaDraw *)pOldDraw) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.uh((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Any nonzero result from td reads as bold, and the setter sends 1 or 0 to ui. The italic,
		/// strikethrough and underline properties below follow the same pattern with their own pair
		/// of calls.
		/// </summary>
		[DefaultValue((false))]
		[MDSerializable()]
		[Category("Font")]
        [Description("Determines whether the font style for a text object is bold")]
        public unsafe bool FontBold
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.td((TMetaDraw *)pOldDraw) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.ui((TMetaDraw *)pOldDraw, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// Italic pair: te reads and uj writes.
		/// </summary>
		[Description("Determines whether the font style for a text object is italic")]
		[DefaultValue((false))]
		[MDSerializable()]
		[Category("Font")]
        public unsafe bool FontItalic
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.te((TMetaDraw *)pOldDraw) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.uj((TMetaDraw *)pOldDraw, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// Strikethrough pair: tf reads and uk writes.
		/// </summary>
		[DefaultValue(typeof(bool), "False")]
		[Description("Determines whether the font style for a text object is Striked")]
		[Category("Font")]
		[MDSerializable()]
		public unsafe bool FontStrikethru
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? ((Module1.tf((TMetaDraw *)pOldDraw) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.uk((TMetaDraw *)pOldDraw, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// Underline pair: tg reads and ul writes.
		/// </summary>
		[DefaultValue((false))]
		[MDSerializable()]
		[Category("Font")]
        [Description("Determines whether the font style for a text object is underlined")]
        public unsafe bool FontUnderline
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.tg((TMetaDraw *)pOldDraw) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.ul((TMetaDraw *)pOldDraw, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// The value from th is cast to float. The setter passes the float to um.
		/// </summary>
		[DefaultValue(12f)]
		[MDSerializable()]
		[Category("Font")]
        [Description("Determines the font size for the text object characters")]
        public unsafe float FontSize
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.th((TMetaDraw *)pOldDraw) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.um((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// The value from ti is cast to float. The setter passes the float to un.
		/// </summary>
		[Description("Determines the average width of the text object characters")]
		[DefaultValue(0f)]
		[MDSerializable()]
		[Category("Font")]
		public unsafe float FontWidth
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (float)Module1.ti((TMetaDraw *)pOldDraw) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.un((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// The Web strings have only getters, so the MDSerializable attribute has nothing to set
		/// them through here.
		/// </summary>
		[DefaultValue(typeof(String), "Arial")]
		[Category("Font")]
        [Description("Determines the font name for a text object")]
        [MDSerializable()]
        public unsafe String FontName
		{
			// pf converts the native string. With no native object, the getter returns null rather
			// than the Arial default named in the attribute. The setter goes through SetFontName.
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? Module1.pf(Module1.tj((TMetaDraw *)pOldDraw)) : null);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.SetFontName((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// The setter narrows the value to short for up, so values above 32767 wrap.
		/// </summary>
		[DefaultValue(0)]
        [Category("Font")]
		[Description("Determines the character set used to display text")]
		[MDSerializable()]
		public unsafe int FontCharSet
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.tk((TMetaDraw *)pOldDraw) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.up((TMetaDraw *)pOldDraw, (short)value);
			}
		}

		/// <summary>
		/// Returns ObjHandle.Null without a native object. The setter hands the handle to abl.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Determines the object(s) that are being affected by the specified action")]
        [Category("Object")]
        [Browsable(false)]
        public unsafe ObjHandle Current
		{
			get
			{
				var drapper=m_pMDraw;
				return ((drapper != null)? Module1.ve((TMetaDraw*)drapper): ObjHandle.Null);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
				{
					Module1.abl((TMetaDraw *)pOldDraw, value);
				}
			}
		}

		
		/// <summary>
		/// Passes the handle to aaj and returns its count, or 0 without a native object.
		/// </summary>
		public unsafe int get_ObjCount(ObjHandle handle)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.aaj((TMetaDraw *)pOldDraw, handle) : 0);
		}
	
		/// <summary>
		/// Read through aai and written through aah. Both use plain ints.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
		[Description("Returns the number of objects")]
		[Category("Object")]
		public unsafe int ObjNumber
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.aai((TMetaDraw *)pDrawwrapper) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.aah((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Read-only. The native string from aag is converted with pf.
		/// </summary>
		[Description("Specifies an associated internet URL for the object")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("Object")]
        [Browsable(false)]
        public unsafe String ObjURL
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.pf(Module1.aag((TMetaDraw *)pOldDraw)) : null);
			}
		}

		/// <summary>
		/// Read-only. The string from aae is converted with pg, not the pf used by the other string
		/// getters here.
		/// </summary>
		[Category("Object")]
        [Description("Specifies an associated internet URL for the object")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        public unsafe String ObjTag
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? Module1.pg(Module1.aae((TMetaDraw *)pOldDraw)) : null);
			}
		}

		/// <summary>
		/// Read with aaa. The setter narrows the count to short for zz.
		/// </summary>
		[Description("Specifies the number of tags associated with the object")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        [Category("Object")]
        public unsafe int ObjTagsCount
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.aaa((TMetaDraw *)pDrawwrapper) : 0);
			}
			set
			{
                CMDrawWrapper* pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zz((TMetaDraw*)pOldDraw, (short)value);
			}
		}

		/// <summary>
		/// The index is narrowed to short before zy. The returned native string is converted with
		/// pf.
		/// </summary>
		public unsafe string get_ObjTagsName(int idx)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.pf(Module1.zy((TMetaDraw *)pOldDraw, (short)idx)) : null);
		}
	
		/// <summary>
		/// Falls back to ObjectTypes.Container without a native object. The setter passes the enum
		/// as an int to zt.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Category("Object")]
		[Description("Returns/Changes type of the object or group of the objects")]
		public unsafe ObjectTypes ObjType
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (ObjectTypes)Module1.zu((TMetaDraw *)pOldDraw) : ObjectTypes.Container);
			}
            set
            {
				CMDrawWrapper *pOldDraw = m_pMDraw;
                if (pOldDraw != null)
					Module1.zt((TMetaDraw *)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// abp reads and abm writes an object state picked by the first argument. That argument is
		/// 0 here, 1 for ObjSelected and 2 for ObjOpened. A nonzero read is true, and writes send 1
		/// or 0.
		/// </summary>
		[Description("Determines object's visible status")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("Object")]
		[Browsable(false)]
		public unsafe bool ObjVisible
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.abp((TMetaDraw *)pOldDraw , 0) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abm((TMetaDraw *)pOldDraw, 0, (value ? true : false) ? 1 : 0);
			}
		}

		[Description("Determines object's HotSpot flags")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("Object")]
		[Browsable(false)]
		public unsafe ObjHotSpot ObjHotSpot
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (ObjHotSpot)Module1.zs((TMetaDraw *)pOldDraw) : ObjHotSpot.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zr((TMetaDraw *)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// State selector 1 on abp and abm.
		/// </summary>
		[Category("Object")]
		[Browsable(false)]
		[Description("Returns/Changes the object selection status")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe bool ObjSelected
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.abp((TMetaDraw *)pOldDraw, 1) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abm((TMetaDraw *)pOldDraw, 1, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// State selector 2 on abp and abm.
		/// </summary>
		[Category("Object")]
		[Browsable(false)]
		[Description("Returns/Changes the object open status")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public unsafe bool ObjOpened
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.abp((TMetaDraw *)pOldDraw, 2) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.abm((TMetaDraw *)pOldDraw, 2, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// A float passed between tp (read) and uu (write).
		/// </summary>
		[Description("Determines the object rotation angle")]
		[Category("Object")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public unsafe float ObjRotation
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.tp((TMetaDraw *)pOldDraw) : 0f);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.uu((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Flags read through zq and written through zr... as ints to zp.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Determines the object status flags")]
		[Category("Object")]
		public unsafe ObjStatus ObjStatus
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (ObjStatus)Module1.zq((TMetaDraw *)pOldDraw) : ObjStatus.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zp((TMetaDraw *)pOldDraw, (int)value);
			}
		}

		/// <summary>
		/// The bounds are read-only and come from abo. Selectors 0 to 3 give left, top, right and
		/// bottom, each cast to int.
		/// </summary>
		[Category("Object")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Determines the logical coordinate of the left object boundary")]
        public unsafe int ObjLeft
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (int)Module1.abo((TMetaDraw *)pOldDraw, 0) : 0);
			}
		}

		[Category("Object")]
		[Description("Determines the logical coordinate of the top object boundary")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public unsafe int ObjTop
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? (int)Module1.abo((TMetaDraw *)pOldDraw, 1): 0);
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Category("Object")]
		[Description("Determines the logical coordinate of the right object boundary")]
		public unsafe int ObjRight
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return m_pMDraw != null ? (int)Module1.abo((TMetaDraw *)pOldDraw, 2) : 0;
			}
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Determines the logical coordinate of the bootom object boundary")]
        [Category("Object")]
        public unsafe int ObjBottom
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return m_pMDraw != null ? (int)Module1.abo((TMetaDraw *)pOldDraw, 3) : 0;
			}
		}

		/// <summary>
		/// Read with yu and written with yt, as plain ints.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Determines the resolution for convertation to polylines")]
        [Browsable(false)]
        [Category("Object")]
        public unsafe int ObjResolution
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.yu((TMetaDraw *)pOldDraw) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.yt((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Write-only. Assigning loads the picture with PictureSource.CheckClbrFormats rather than
		/// into a fixed target.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Returns or replaces picture for the specified object(s)")]
        [Browsable(false)]
        [Category("Object")]
        public unsafe MDPicture ObjPicture
		{

			set
			{
				LoadPicture(value, PictureSource.CheckClbrFormats);
			}
		}
        /// <summary>
        /// Each axis goes through abn with a CoordinateType that selects the axis and the direction
        /// of conversion. Y is computed before X. With no native object the result is (0, 0), which
        /// looks the same as a real origin.
        /// </summary>
        [Category("Object")]
        [Description("Convert logical picture coordinates to the window client area coordinates")]
        public unsafe Point LogicToClient(Point crd)
		{
			CMDrawWrapper *pDrawwrapper = m_pMDraw;
			if (pDrawwrapper == null)
			{
				return new Point(0, 0);
			}
            int y = (int)Module1.abn((TMetaDraw*)pDrawwrapper, (int)MetaDraw.CoordinateType.ctPicYPos, crd.Y);
			return new Point((int)Module1.abn((TMetaDraw*)pDrawwrapper, (int)MetaDraw.CoordinateType.ctPicXPos, crd.X), y);
		}
		/// <summary>
		/// Single-axis form of LogicToClient, using ctPicXPos.
		/// </summary>
		[Description("Convert a logical picture X-coordinate to the window client area coordinate")]
        [Category("Object")]
		public unsafe int LogicToClientX(int crd)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (int)Module1.abn((TMetaDraw*)pOldDraw, (int)CoordinateType.ctPicXPos, crd) : 0);
		}
		
		/// <summary>
		/// Single-axis form of LogicToClient, using ctPicYPos.
		/// </summary>
		[Description("Convert a logical picture Y-coordinate to the window client area coordinate")]
        [Category("Object")]
        public unsafe int LogicToClientY(int crd)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
            return ((pOldDraw != null) ? (int)Module1.abn((TMetaDraw*)pOldDraw, (int)CoordinateType.ctPicYPos, crd) : 0);
		}
		
		/// <summary>
		/// The inverse direction uses the ctClient selectors on the same abn call. Y is again
		/// computed before X.
		/// </summary>
		[Category("Object")]
		[Description("Convert a window client area coordinates to logical picture coordinates")]
	  	public unsafe Point ClientToLogic(Point pt)
		{
			CMDrawWrapper *pDrawwrapper = m_pMDraw;
			if (pDrawwrapper == null)
			{
				return new Point(0, 0);
			}
			int y = (int)Module1.abn((TMetaDraw *)pDrawwrapper, (int)CoordinateType.ctClientYPos, pt.Y);
			return new Point((int)Module1.abn((TMetaDraw *)pDrawwrapper, (int)CoordinateType.ctClientXPos, pt.X), y);
		}
		
		/// <summary>
		/// Single-axis form using ctClientXPos. Returns 0 with no native object.
		/// </summary>
		[Description("Convert a window client area coordinate to logical picture X-coordinate")]
	  	[Category("Object")]
	  	public unsafe int ClientToLogicX(int pos)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
            return ((pOldDraw != null) ? (int)Module1.abn((TMetaDraw*)pOldDraw, (int)CoordinateType.ctClientXPos, pos) : 0);
		}

        /// <summary>
        /// Single-axis form using ctClientYPos.
        /// </summary>
        [Description("Convert a window client area coordinate to logical picture Y-coordinate")]
	  	[Category("Object")]
        public unsafe int ClientToLogicY(int pos)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
            return ((pOldDraw != null) ? (int)Module1.abn((TMetaDraw*)pOldDraw, (int)CoordinateType.ctClientYPos, pos) : 0);
		}
		
	  	/// <summary>
	  	/// Passes the enum value to zo. Nothing is returned, so a failed action is not reported
	  	/// here.
	  	/// </summary>
	  	public unsafe void Action(Actions act)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
			{
				Module1.zo((TMetaDraw *)pOldDraw, (int)act);
			}
		}

        /// <summary>
        /// Each link accessor takes a LinkIndex passed as an int and uses one Module1 reader and
        /// one writer. Values kept as short (style, flags) are narrowed before the write.
        /// </summary>
        public unsafe LinkStyle get_LinkStyle(LinkIndex idx)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (LinkStyle)Module1.tu((TMetaDraw *)pOldDraw, (int)idx) : LinkStyle.None);
		}

        /// <summary>
        /// The style is narrowed to short for uz.
        /// </summary>
        public unsafe void set_LinkStyle(LinkIndex idx, LinkStyle style)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.uz((TMetaDraw *)pOldDraw, (int)idx, (short)((int)style));
		}

		/// <summary>
		/// Width is read with tv and written with va as a float.
		/// </summary>
		public unsafe float get_LinkWidth(LinkIndex idx)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.tv((TMetaDraw *)pOldDraw, (int)idx) : 0f);
		}

		public unsafe void set_LinkWidth(LinkIndex idx, float width)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.va((TMetaDraw *)pOldDraw, (int)idx, width);
		}

		/// <summary>
		/// Length is read with tw and written with vb as a float.
		/// </summary>
		public unsafe float get_LinkLength(LinkIndex idx)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.tw((TMetaDraw *)pOldDraw, (int)idx) : 0f);
		}

		public unsafe void set_LinkLength(LinkIndex idx, float len)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.vb((TMetaDraw *)pOldDraw, (int)idx, len);
		}

		/// <summary>
		/// Flags are read with tx. The setter narrows them to short for vc.
		/// </summary>
		public unsafe LinkFlags get_LinkFlags(LinkIndex idx)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (LinkFlags)Module1.tx((TMetaDraw *)pOldDraw, (int)idx) : LinkFlags.None);
		}

		public unsafe void set_LinkFlags(LinkIndex idx, LinkFlags flags)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.vc((TMetaDraw *)pOldDraw, (int)idx, (short)((int)flags));
		}

		/// <summary>
		/// Returns ObjHandle.Null without a native object. The setter passes the handle to zm.
		/// </summary>
		public unsafe ObjHandle get_LinkObject(LinkIndex idx)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.zn((TMetaDraw *)pOldDraw, (int)idx) : ObjHandle.Null);
		}

		public unsafe void set_LinkObject(LinkIndex idx, ObjHandle @object)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.zm((TMetaDraw *)pOldDraw, (int)idx, @object);
		}

		/// <summary>
		/// The link color comes back from ty in OLE form and is converted with FromOle. The setter
		/// converts with ToOle and calls vd.
		/// </summary>
		public unsafe Color get_LinkColor(LinkIndex idx)
		{
			var pDrawwrapper = m_pMDraw;
			return ((pDrawwrapper != null) ? ColorTranslator.FromOle((int)Module1.ty((TMetaDraw *)pDrawwrapper, (int)idx)) : Color.Black);
		}

        public unsafe void set_LinkColor(LinkIndex idx, Color color)
		{
			if (m_pMDraw != null)
			{
				var col = (uint)ColorTranslator.ToOle(color);
				Module1.vd((TMetaDraw *)m_pMDraw, (int)idx, col);
			}
		}

		/// <summary>
		/// Read with zj and written with zi. The fallback is ObjHandle.Null.
		/// </summary>
		[Category("Links")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Description("Determines a label object associated with the link")]
		public unsafe ObjHandle LinkLabel
		{
			get
			{
				var pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.zj((TMetaDraw*)pOldDraw) : ObjHandle.Null);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zi((TMetaDraw *)pOldDraw, value);
			}
		}
		
		/// <summary>
		/// IndexerName exposes this read-only indexer as ObjLinks. The index is narrowed to short
		/// before zl.
		/// </summary>
		[IndexerName("ObjLinks")]
		[Category("Links")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Description("Determines the list of links connected to the object")]
		public unsafe ObjHandle this[int idx]
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.zl((TMetaDraw*)pDrawwrapper, (short)idx) : ObjHandle.Null);
			}
	    }

		/// <summary>
		/// Count read from zk, or 0 without a native object.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Category("Links")]
		[Description("Determines the number of links connected to the object")]
		public unsafe int ObjLinkCount
		{
			get
			{
                CMDrawWrapper* pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.zk((TMetaDraw *)pDrawwrapper) : 0);
			}
		}
		
		/// <summary>
		/// Read with tq. The setter narrows the enum to short for uv.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Determines object's shadow style")]
		[Browsable(false)]
		[Category("Shadow")]
		public unsafe ObjShadow ObjShadow
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? (ObjShadow)Module1.tq((TMetaDraw *)pOldDraw) : ObjShadow.None);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.uv((TMetaDraw *)pOldDraw, (short)((int)value));
			}
		}
		
		/// <summary>
		/// Read with tr and written with uw, in OLE color form.
		/// </summary>
		[Description("Determines object's shadow color")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [Category("Shadow")]
        public unsafe Color ObjShadowColor
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ColorTranslator.FromOle((int)Module1.tr((TMetaDraw *)pOldDraw)) : Color.Black);
			}
			set
			{
				if (m_pMDraw != null)
				{
					var col = (uint)ColorTranslator.ToOle(value);
					Module1.uw((TMetaDraw *)m_pMDraw, col);
				}
			}
		}

		/// <summary>
		/// X offset read with ts and written with ux, as plain ints.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Determines object's shadow X-offset")]
		[Browsable(false)]
		[Category("Shadow")]
		public unsafe int ObjShadowOfsX
		{	
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.ts((TMetaDraw *)pOldDraw) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.ux((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Y offset read with tt and written with uy.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Determines object's shadow Y-offset")]
		[Category("Shadow")]
		public unsafe int ObjShadowOfsY
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.tt((TMetaDraw *)pOldDraw) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.uy((TMetaDraw *)pOldDraw, value);
			}
		}

		/// <summary>
		/// Read with zc. The setter narrows the level count to short for zb.
		/// </summary>
		[Description("Determines the number of stored Undo commands")]
		[DefaultValue(0)]
		[Category("Undo")]
		[MDSerializable()]
		public unsafe int UndoLevels
		{
			get
			{
				CMDrawWrapper *pDrawwrapper = m_pMDraw;
				return ((pDrawwrapper != null) ? Module1.zc((TMetaDraw *)pDrawwrapper) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.zb((TMetaDraw *)pOldDraw, (short)value);
			}
		}

        /// <summary>
        /// A nonzero result from za reads as true. Assigning sends 1 or 0 to yz.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Starts/Ends grouping of Undo commands")]
        [Browsable(false)]
        [Category("Undo")]
        public unsafe bool UndoGrouping
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? ((Module1.za((TMetaDraw *)pOldDraw) != 0) ? true : false) : false);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.yz((TMetaDraw *)pOldDraw, (value ? true : false) ? 1 : 0);
			}
		}

		/// <summary>
		/// Writable as well as readable. The value is narrowed to short for yx.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Description("Returns/Sets the number of undo commands available in the UNDO buffer")]
        [Category("Undo")]
        public unsafe int UndoAvailable
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.yy((TMetaDraw *)pOldDraw) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.yx((TMetaDraw *)pOldDraw,(short)(value));
			}
		}

		/// <summary>
		/// Redo counterpart of UndoAvailable: yw reads and yv writes a short.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[Description("Returns/Sets the number of redo commands available in the REDO buffer")]
		[Category("Undo")]
		public unsafe int RedoAvailable
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.yw((TMetaDraw *)pOldDraw) : 0);
			}
			set
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				if (pOldDraw != null)
					Module1.yv((TMetaDraw *)pOldDraw,(short)(value));
			}
		}

		/// <summary>
		/// Read-only here. The native string in field_564 is converted with pf.
		/// </summary>
		[Category("Web")]
		[DefaultValue(typeof(String), "")]
		[Description("Specifies the name of the frame in which to display the Web document")]
		[MDSerializable()]
		public unsafe String WebTargetFrame
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
				return ((pOldDraw != null) ? Module1.pf(pOldDraw->field_564) : null);
			}
		}

		/// <summary>
		/// Read-only here. The native string in field_568 is converted with pf.
		/// </summary>
		[Category("Web")]
		[DefaultValue(typeof(String), "")]
		[Description("Determines URL base that will be added to ObjURL to construct a full URL")]
		[MDSerializable()]
        public unsafe String WebURLBase
		{
			get
			{
				CMDrawWrapper *pOldDraw = m_pMDraw;
                return ((pOldDraw != null) ? Module1.pf(pOldDraw->field_568) : null);
			}
		}
		
		/// <summary>
		/// The getter always returns null, and the property is hidden from the property grid and
		/// from code serialization.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override Image BackgroundImage
		{
			get
			{
				return null;
			}
		}

		/// <summary>
		/// Designer reset hook. Assigning null runs the Picture setter, which clears m_pPicMain and
		/// calls LoadPicture with null.
		/// </summary>
		public void ResetPicture()
		{
			Picture = null;
		}

        /// <summary>
        /// Designer hook deciding whether Picture is written out. It is true only when ys returns a
        /// non-null container and ym on that container with 0 and 1 returns a positive value. The
        /// bool is marshalled as one byte.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
		public unsafe bool ShouldSerializePicture()
		{
			var result = false;
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
			{
				TMContainer *pContainer = (TMContainer *)Module1.ys((TMetaDraw *)pOldDraw);
				if (pContainer != null && Module1.ym(pContainer, 0, 1) > 0)
				{
					result = true;
				}
			}
			return result;
		}

		/// <summary>
		/// Runs the PictureImage setter with null. In design mode that only clears m_pPicImage; at
		/// run time LoadPicture receives null.
		/// </summary>
		public void ResetPictureImage()
		{
			PictureImage = null;
		}

        /// <summary>
        /// A cached design-time image whose type is not None is always serialized. Without one, the
        /// native image handle in field_12 decides.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
		public unsafe bool ShouldSerializePictureImage()
		{
			MDPicture picimage = m_pPicImage;
			if (picimage == null || picimage.Type == WELRONEX.MetaDraw.PictureType.None)
			{
				CMDrawWrapper *pDraw = m_pMDraw;
				uint pImage;
				// False when there is no native object, when field_12 is zero, or when ym on the
				// image returns 0 or less.
				if (pDraw == null)
					return false;
				pImage = (uint)m_pMDraw->field_12;
				if (pImage == 0u)
					return false;
				if (Module1.ym(pImage, 0, 1) <= 0)
					return false;
				return true;
			}
			return true;
		}

		[Description("Import/Export a picture to/from the MetaDraw control")]
		[Category("Pictures")]
        public unsafe MDPicture Picture
		{
			// A cached design-time picture takes priority. Otherwise, when field_8 is nonzero,
			// each read builds a new MDPicture over the container from ys, so two reads give two
			// distinct wrapper objects.
			get
			{
				CMDrawWrapper *pDrawwrapper;
				MDPicture pPicMain = m_pPicMain;
				if (pPicMain != null)
					return pPicMain;
				pDrawwrapper = m_pMDraw;
				if (pDrawwrapper != null && pDrawwrapper->field_8 != 0)
				{
					return new MDPicture((TMObject *)Module1.ys((TMetaDraw *)pDrawwrapper));
				}
				return null;
			}
			set 
			{
				// Only non-metafile pictures assigned in design mode are cached. Metafiles, null
				// and every run-time assignment clear the cache, so the getter then asks the
				// native object. LoadPicture runs in all cases.
				if (DesignMode && value != null && value.Type != PictureType.EnhMetafile && value.Type != PictureType.Metafile)
					m_pPicMain = value;
				else
					m_pPicMain = null;
				LoadPicture(value, PictureSource.Picture);
			}
		}

		[Description("Specifies the temporary picture")]
		[Category("Pictures")]
		[MDSerializable()]
		public unsafe MDPicture PictureImage
		{
			// Returns the cached design-time image if there is one, otherwise a wrapper over the
			// nonzero native handle in field_12, and otherwise null.
			get
			{
				uint pImage;
				CMDrawWrapper *pDrawwrapper;
				MDPicture picimage = m_pPicImage;
				if (picimage != null)
					return picimage;
				pDrawwrapper = m_pMDraw;
				if (pDrawwrapper != null)
				{
					pImage = (uint)pDrawwrapper->field_12;
					if (pImage != 0u)
					{
						return new MDPicture(pImage);
					}
				}
				return null;
			}
			set 
			{
				// In design mode the image is only cached and not loaded into the native object.
				// At run time it is loaded and the cache keeps whatever it held.
				if (DesignMode)
					m_pPicImage = value;
				else
					LoadPicture(value, PictureSource.PictureImage);
			}
		}

		[Description("Determines the part of the main picture")]
		[Category("Pictures")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public MDPicture PictureClip
		{
			set
			{
				LoadPicture(value, PictureSource.PictureClip);
			}
		}

		[Description("Specifies the background picture")]
		[DefaultValue(typeof(object), "(None)")]
		[Category("Pictures")]
        [MDSerializable()]
		public MDPicture BackPicture
		{
			// Unlike PictureImage, FillPattern and MouseCursor, this setter caches in design mode
			// and still calls LoadPicture in every mode.
			set
			{
				if (DesignMode)
					m_pPicBack = value;
				LoadPicture(value, PictureSource.BackPicture);
			}
		}

		[Description("Specifies the object fill pattern")]
		[DefaultValue(typeof(object), "(None)")]
		[Category("Pictures")]
        [MDSerializable()]
		public MDPicture FillPattern
		{
			// In design mode the pattern is only cached. At run time it is loaded as
			// PictureSource.FillPattern.
			set
			{
				if (DesignMode)
					m_pPicPattern = value;
				else
					LoadPicture(value, PictureSource.FillPattern);
			}
		}

		[Description("Specifies the user cursor shape")]
		[DefaultValue(typeof(MDPicture), "(None)")]
		[MDSerializable()]
		[Category("Pictures")]
		public MDPicture MouseCursor
		{
			// In design mode the cursor picture is only cached. At run time it is loaded as
			// PictureSource.MouseCursor.
			set
			{
				if (DesignMode)
					m_pPicCursor = value;
				else
					LoadPicture(value, PictureSource.MouseCursor);
			}
		}

		/// <summary>
		/// Pictures assigned in design mode are held here. The Picture and PictureImage getters
		/// return their cached value ahead of the native one.
		/// </summary>
		MDPicture m_pPicMain;
		MDPicture m_pPicImage;
		MDPicture m_pPicBack;
		MDPicture m_pPicPattern;
		MDPicture m_pPicCursor;

		/// <summary>
		/// Backing delegates for the custom events below. Each holds the combined invocation list
		/// and is null while no handler is attached.
		/// </summary>
		EventHandler m_ScrollHandler;
		ChangeEventHandler m_ChangeHandler;
		HitObjectEventHandler m_HitObjectHandler;
		HitObjectEventHandler m_HitObjectDoubleHandler;
		HotSpotEventHandler m_HotSpotHandler;
		ExportEventHandler m_ExportHandler;
		MouseEventHandler m_MouseWheelHandler;

		/// <summary>
		/// Kept on the managed side so a border choice survives until a window exists;
		/// OnHandleCreated reapplies it.
		/// </summary>
		System.Windows.Forms.BorderStyle m_mBorderStyle;
		/// <summary>
		/// Pointer to the native drawing object. It is also cast to TMetaDraw* when handed to
		/// Module1, so both views address the same memory. Each access in this class tests it for
		/// null first.
		/// </summary>
		unsafe CMDrawWrapper* m_pMDraw;

		// Methods

		public unsafe void ShowAboutBox()
		{
			// Makes the same rg call as assigning any value to About.
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.rg(pOldDraw);
		}

		/// <summary>
		/// Overrides Control.Refresh without calling base, so the refresh is done entirely by xv.
		/// Nothing happens when there is no native object.
		/// </summary>
		public override unsafe void Refresh()
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.xv((TMetaDraw *)pOldDraw);
		}

		/// <summary>
		/// Calls xu on the native object. Nothing is returned.
		/// </summary>
		public unsafe void Clear()
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.xu((TMetaDraw *)pOldDraw);
		}

		/// <summary>
		/// Passes the object type as an int with a fixed third argument of 0.
		/// </summary>
		public unsafe void AddObject(ObjectTypes objType)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.xt((TMetaDraw *)pOldDraw, (int)objType, 0);
		}

        /// <summary>
        /// Passes the handle to xs. Nothing happens without a native object.
        /// </summary>
        public unsafe void RemoveObject(ObjHandle obj)
        {
        	CMDrawWrapper *pOldDraw = m_pMDraw;
        	if (pOldDraw != null)
        		Module1.xs((TMetaDraw *)pOldDraw, obj);
        }

        /// <summary>
        /// Passes the move kind as an int to xm.
        /// </summary>
        public unsafe void ObjMove(ObjMove move)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.xm((TMetaDraw *)pOldDraw, (int)move);
		}

		/// <summary>
		/// Both handles and the link type go to xl in one call.
		/// </summary>
		public unsafe void CreateLink(ObjHandle objSrc, ObjHandle objDst, LinkType linkType)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.xl((TMetaDraw *)pOldDraw, objSrc, objDst, (int)linkType);
		}

		/// <summary>
		/// The rotation type is narrowed to short for xj.
		/// </summary>
		public unsafe void RotatePicture(RotateType type)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			if (pOldDraw != null)
				Module1.xj((TMetaDraw *)pOldDraw, (short)((int)type));
		}

		/// <summary>
		/// The level count is narrowed to short, so values above 32767 wrap. Returns the result of
		/// xf, or 0 without a native object.
		/// </summary>
		public unsafe int Undo(int levels)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.xf((TMetaDraw *)pOldDraw, (short)levels) : 0);
		}

		/// <summary>
		/// Same as Undo(1).
		/// </summary>
		public unsafe int Undo()
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.xf((TMetaDraw *)pOldDraw, 1) : 0);
		}

		/// <summary>
		/// Redo counterpart of Undo(levels), using xe with a short level count.
		/// </summary>
		public unsafe int Redo(int levels)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.xe((TMetaDraw *)pOldDraw, (short)levels) : 0);
		}

		/// <summary>
		/// Same as Redo(1).
		/// </summary>
		public unsafe int Redo()
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.xe((TMetaDraw *)pOldDraw, 1) : 0);
		}

        /// <summary>
        /// The options are narrowed to short. The result of xb is returned, or 0 without a native
        /// object.
        /// </summary>
        public unsafe int ObjectsOverlappedBy(ObjHandle obj, OverlappedFlags options)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? Module1.xb((TMetaDraw *)pOldDraw, obj, (short)((int)options)) : 0);
		}

        /// <summary>
        /// The delta is passed to xa unchanged, and its result is returned.
        /// </summary>
        public unsafe int ArrangeObjects(int delta)
        {
        	CMDrawWrapper *pOldDraw = m_pMDraw;
        	return ((pOldDraw != null) ? Module1.xa((TMetaDraw *)pOldDraw, (int)delta) : 0);
        }

        public String CreateImageMap(String MapName)
        {
            // Defaults the source to PictureSource.Picture.
            return CreateImageMap(MapName, PictureSource.Picture);
        }

        public int ReadImageMap(object source, string mapName)
        {
        	// Defaults the target to PictureSource.Picture.
        	return ReadImageMap(source, mapName, PictureSource.Picture);
        }

		/// <summary>
		/// The mask and source go to wz as ints, and its result is read as a ClipboardFormat.
		/// Returns ClipboardFormat.None when there is no native object.
		/// </summary>
		public unsafe ClipboardFormat CopyToClipboard(ClipboardFormat clbrdMask, PictureSource src)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (ClipboardFormat)Module1.wz((TMetaDraw *)pOldDraw, (int)clbrdMask, (int)src) : ClipboardFormat.None);
		}

		/// <summary>
		/// Fixes the source to PictureSource.Picture.
		/// </summary>
		public unsafe ClipboardFormat CopyToClipboard(ClipboardFormat clbrdMask)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (ClipboardFormat)Module1.wz((TMetaDraw *)pOldDraw, (int)clbrdMask, (int)PictureSource.Picture) : ClipboardFormat.None);
		}

		/// <summary>
		/// Paste counterpart using wy. The destination is passed as an int.
		/// </summary>
		public unsafe ClipboardFormat PasteFromClipboard(ClipboardFormat clbrdMask, PictureSource dst)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (ClipboardFormat)Module1.wy((TMetaDraw *)pOldDraw, (int)clbrdMask, (int)dst) : ClipboardFormat.None);
		}

		/// <summary>
		/// Without a destination the paste goes to Picture, as in the matching CopyToClipboard
		/// overload.
		/// </summary>
		public unsafe ClipboardFormat PasteFromClipboard(ClipboardFormat clbrdMask)
		{
			CMDrawWrapper *pOldDraw = m_pMDraw;
			return ((pOldDraw != null) ? (ClipboardFormat)Module1.wy((TMetaDraw *)pOldDraw, (int)clbrdMask, (int)PictureSource.Picture) : ClipboardFormat.None);
		}

        /// <summary>
        /// Fills in PictureType.Default for the three-argument overload.
        /// </summary>
        public int LoadPicture(object objData, PictureSource picDst)
        {
        	return LoadPicture(objData, picDst, PictureType.Default);
        }

        /// <summary>
        /// Fills in PictureType.Default for the three-argument overload.
        /// </summary>
        public void SavePicture(object objData, PictureSource picSrc)
        {
        	SavePicture(objData, picSrc, PictureType.Default);
        }

        /// <summary>
        /// Accepts a file path or a Stream. A path is opened read-only with shared read access and
        /// closed after LoadProperties. A Stream is used as given and left open for the caller.
        /// Null, or any object that is neither, returns without doing anything.
        /// </summary>
        public void LoadData(object objSource)
        {
        	if(objSource==null)
              return;
                  
        	Stream ptr =null;
        	bool FreeStm = false;
			// The exact type test is enough for paths, because string is sealed.
			if (objSource.GetType() == typeof(string))
			{
                FileStream fs = new FileStream(objSource as String, FileMode.Open, FileAccess.Read, FileShare.Read);
				ptr=fs;
                // FileStream construction throws rather than returning null, so this flag is true
                // whenever a file was opened here.
                FreeStm = ptr!=null;
			}
			else
			{
				ptr=objSource as Stream;
			}
			if (ptr!=null)
			{
				LoadProperties(ptr);
				if (FreeStm)
					ptr.Close();
			}
		}

		/// <summary>
		/// Mirror of LoadData. A path is created or truncated by FileMode.Create, opened with no
		/// sharing, and closed after SaveProperties. A caller's Stream stays open.
		/// </summary>
		public void SaveData(object objDest)
        {
        	if(objDest==null)
              return;
                  
        	Stream ptr =null;
        	bool FreeStm = false;
			if (objDest.GetType() == typeof(string))
			{
				FileStream fs = new FileStream(objDest as String, FileMode.Create, FileAccess.Write, FileShare.None);
				ptr = fs;
                FreeStm = ptr!=null;

			}
			else
			{
				ptr = objDest as System.IO.Stream;
			}
			if (ptr!=null)
			{
				SaveProperties(ptr);
				if (FreeStm)
					ptr.Close();
			}
		}

		/// <summary>
		/// Borrows the HDC from the Graphics object for the duration of wr. The finally block
		/// returns it even if wr throws, because the Graphics cannot be drawn on again until
		/// ReleaseHdc is called. The handle is narrowed to 32 bits for the call, and GetHdc is
		/// never called without a native object.
		/// </summary>
		public unsafe void ExportDC(System.Drawing.Graphics dc)
        {
            if (m_pMDraw != null)
            {
                IntPtr dcObj = dc.GetHdc();
                try
                {
                    Module1.wr((TMetaDraw*)m_pMDraw, dcObj.ToInt32());
                }
                finally
                {
                    dc.ReleaseHdc(dcObj);
                }
            }
		}

        /// <summary>
        /// Raw-handle form. The caller owns the device context and must keep it valid during the
        /// call.
        /// </summary>
        public unsafe void ExportDC(int dc)
        {
            CMDrawWrapper* pOldDraw = m_pMDraw;
            if (pOldDraw != null)
                Module1.wr((TMetaDraw*)pOldDraw, dc);
        }
		
		// EVENT HANDLING

		public virtual void _Scroll()
		{
            // Each callback method below builds its event arguments and raises the matching event
            // with this control as the sender.
            raise_Scroll(this, new EventArgs());
        }

		/// <summary>
		/// The change type is wrapped in ChangeEventArgs and raised as Change.
		/// </summary>
		public virtual void _Change(ChangeType ChangeType)
		{
            raise_Change(this, new ChangeEventArgs(ChangeType));
        }

		/// <summary>
		/// The coordinates are wrapped in HitObjectEventArgs and raised as HitObject.
		/// </summary>
		public virtual void _HitObject(int X, int Y)
		{
            raise_HitObject(this, new HitObjectEventArgs(X, Y));
        }

		/// <summary>
		/// Same arguments as _HitObject, raised as HitObjectDouble.
		/// </summary>
		public virtual void _HitObjectDouble(int X, int Y)
		{
            raise_HitObjectDouble(this, new HitObjectEventArgs(X, Y));
        }

		/// <summary>
		/// State travels out in the event arguments and is copied back after every handler has run,
		/// so a handler can change it. With no handlers attached, the original value is written
		/// back unchanged.
		/// </summary>
		public virtual void _OnHotSpot(int X, int Y,ref HotSpot State)
		{
            HotSpotEventArgs e1 = new HotSpotEventArgs(X, Y, State);
            raise_OnHotSpot(this, e1);
            State = e1.State;

        }

		/// <summary>
		/// Same round trip as _OnHotSpot: Number and State go out, and the possibly changed State
		/// is copied back to the caller.
		/// </summary>
		public virtual void _Export(int Number, ref ExportState State)
		{
            ExportEventArgs e1 = new ExportEventArgs(Number, State);
            raise_Export(this, e1);
            State = e1.State;
        }
		
		// Events

        public event EventHandler Scroll
        {
            // Add and remove lock on the instance, so concurrent subscriptions cannot lose a
            // delegate. Removing a handler that was never added leaves the list unchanged.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_ScrollHandler = (EventHandler)Delegate.Combine(this.m_ScrollHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_ScrollHandler = (EventHandler)Delegate.Remove(this.m_ScrollHandler, value);
            }
        }
        
        /// <summary>
        /// Copies the field to a local before the null test, so a handler removed on another thread
        /// between the test and the call cannot cause a null invocation.
        /// </summary>
        [SpecialName]
        protected void raise_Scroll(object i1, EventArgs i2)
        {
            EventHandler eventHandler = this.m_ScrollHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }
        /// <summary>
        /// Same synchronized combine and remove pattern as Scroll, on m_ChangeHandler.
        /// </summary>
        public event ChangeEventHandler Change
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_ChangeHandler = (ChangeEventHandler)Delegate.Combine(this.m_ChangeHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_ChangeHandler = (ChangeEventHandler)Delegate.Remove(this.m_ChangeHandler, value);
            }
        }
        /// <summary>
        /// Local copy before the null test, as in raise_Scroll.
        /// </summary>
        [SpecialName]
        protected void raise_Change(object i1, ChangeEventArgs i2)
        {
            ChangeEventHandler eventHandler = this.m_ChangeHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }
        /// <summary>
        /// Synchronized accessors over m_HitObjectHandler.
        /// </summary>
        public event HitObjectEventHandler HitObject
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_HitObjectHandler = (HitObjectEventHandler)Delegate.Combine(this.m_HitObjectHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_HitObjectHandler = (HitObjectEventHandler)Delegate.Remove(this.m_HitObjectHandler, value);
            }
        }
        /// <summary>
        /// Local copy before the null test, as in raise_Scroll.
        /// </summary>
        [SpecialName]
        protected void raise_HitObject(object i1, HitObjectEventArgs i2)
        {
            HitObjectEventHandler eventHandler = this.m_HitObjectHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }
        /// <summary>
        /// Kept separate from HitObject in its own field, m_HitObjectDoubleHandler.
        /// </summary>
        public event HitObjectEventHandler HitObjectDouble
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_HitObjectDoubleHandler = (HitObjectEventHandler)Delegate.Combine(this.m_HitObjectDoubleHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_HitObjectDoubleHandler = (HitObjectEventHandler)Delegate.Remove(this.m_HitObjectDoubleHandler, value);
            }
        }
        /// <summary>
        /// Local copy before the null test, as in raise_Scroll.
        /// </summary>
        [SpecialName]
        protected void raise_HitObjectDouble(object i1, HitObjectEventArgs i2)
        {
            HitObjectEventHandler eventHandler = this.m_HitObjectDoubleHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }
        /// <summary>
        /// Synchronized accessors over m_HotSpotHandler. Subscribers may change the State in the
        /// arguments they receive.
        /// </summary>
        public event HotSpotEventHandler OnHotSpot
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_HotSpotHandler = (HotSpotEventHandler)Delegate.Combine(this.m_HotSpotHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_HotSpotHandler = (HotSpotEventHandler)Delegate.Remove(this.m_HotSpotHandler, value);
            }
        }

        /// <summary>
        /// Handlers run in subscription order on the same argument object, so a later handler sees
        /// State as an earlier one left it.
        /// </summary>
        [SpecialName]
        protected void raise_OnHotSpot(object i1, HotSpotEventArgs i2)
        {
            HotSpotEventHandler eventHandler = this.m_HotSpotHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }
        /// <summary>
        /// Synchronized accessors over m_ExportHandler.
        /// </summary>
        public event ExportEventHandler Export
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_ExportHandler = (ExportEventHandler)Delegate.Combine(this.m_ExportHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_ExportHandler = (ExportEventHandler)Delegate.Remove(this.m_ExportHandler, value);
            }
        }
        
        /// <summary>
        /// Like raise_OnHotSpot, all handlers share one argument object, whose State _Export copies
        /// back afterwards.
        /// </summary>
        [SpecialName]
        protected void raise_Export(object i1, ExportEventArgs i2)
        {
            ExportEventHandler eventHandler = this.m_ExportHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }

        /// <summary>
        /// This declaration hides Control.MouseWheel. Subscribers attach to m_MouseWheelHandler
        /// instead of the base event.
        /// </summary>
        public event MouseEventHandler MouseWheel
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.m_MouseWheelHandler = (MouseEventHandler)Delegate.Combine(this.m_MouseWheelHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.m_MouseWheelHandler = (MouseEventHandler)Delegate.Remove(this.m_MouseWheelHandler, value);
            }
        }
        /// <summary>
        /// Invokes the handlers stored in m_MouseWheelHandler, using the same local copy and null
        /// test as the other raise methods.
        /// </summary>
        [SpecialName]
        protected void raise_MouseWheel(object i1, MouseEventArgs i2)
        {
            MouseEventHandler eventHandler = this.m_MouseWheelHandler;
            if (eventHandler != null)
            {
                eventHandler(i1, i2);
            }
        }
    }
}
