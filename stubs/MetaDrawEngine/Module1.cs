// Stand-in for the native MetaDraw drawing engine that 005_WELRONEXMetaDraw (MetaDraw2.cs) calls
// through Module1 and the structs CMDrawWrapper, TMetaDraw, TMContainer, TMObject and HWND__; the
// engine itself is not available. Written from MetaDraw2.cs's call sites: each canvas keeps its
// settings in its CMDrawWrapper (unmanaged memory, as MetaDraw2.cs reads the fields directly) and
// its objects, pictures and undo steps in a managed Canvas reached through a GCHandle. It draws with
// System.Drawing on screen and into SavePicture's files. Entry points no caller of the program
// reaches keep what they are given or return their plain default.
// Module1<THandle> is bound to WELRONEX.MetaDraw.ObjHandle by 005 (class Module1 : Module1<ObjHandle>),
// since this assembly cannot name 005's types.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using System.Windows.Forms;

/// <summary>The engine's per-canvas settings, named after their offsets in the native layout.</summary>
[StructLayout(LayoutKind.Sequential)]
public unsafe struct CMDrawWrapper
{
	public int field_8, field_12, field_16, field_20, field_24, field_28, field_32, field_36, field_40;
	public int field_48;
	public short field_56;
	public int field_60, field_68, field_72, field_76, field_80;
	public int field_296, field_300, field_304, field_308;
	public int field_312, field_316, field_320, field_324, field_328, field_332, field_336, field_340;
	public int field_348, field_352, field_356;
	public short field_360, field_362;
	public int field_364, field_368, field_372, field_380, field_384;
	public float field_392;
	public int field_412, field_548;
	public HWND__* field_556;
	public int field_560;
	public char* field_564, field_568;
	public IntPtr field_576;
	/// <summary>GCHandle of the managed Canvas that holds this engine's objects.</summary>
	public IntPtr canvas;
}

public struct TMetaDraw { }
public struct TMContainer { }
public struct TMObject { }
/// <summary>
/// windows.h declares HWND__ with one unused int member, while this one has no members.
/// </summary>
public struct HWND__ { }

/// <summary>Entry points of the engine; THandle is the control's object handle enum.</summary>
public unsafe abstract class Module1<THandle> where THandle : struct, Enum
{
	static Canvas CanvasOf(void* p) { return Canvas.Of(p, true); }
	static THandle ToHandle(int v) { return (THandle)Enum.ToObject(typeof(THandle), v); }
	static int ToInt(THandle h) { return Convert.ToInt32(h); }

	// Creation and the members the control adds (MetaDraw's new partial file, FontName/Text setters)
	public static CMDrawWrapper* Create(Control owner, Action<Control, int> change) { return Canvas.Create(owner, change); }
	public static void Destroy(CMDrawWrapper* p) { Canvas.Destroy(p); }
	public static void Paint(TMetaDraw* p, Graphics g) { CanvasOf(p).Paint(g); }
	public static void MouseDown(TMetaDraw* p, int x, int y, MouseButtons b) { CanvasOf(p).MouseDown(x, y, b); }
	public static void MouseMove(TMetaDraw* p, int x, int y) { CanvasOf(p).MouseMove(x, y); }
	public static void MouseUp(TMetaDraw* p) { CanvasOf(p).MouseUp(); }
	public static void SetText(TMetaDraw* p, string s) { CanvasOf(p).SetText(s, false); }
	public static void SetFontName(TMetaDraw* p, string s) { CanvasOf(p).SetText(s, true); }
	public static void AddObject(TMetaDraw* p, int type, int l, int t, int r, int b, bool atPoint) { Canvas.Of(p, !Canvas.IsPicture(type)).Add(type, l, t, r, b, atPoint); }
	public static int LoadPicture(TMetaDraw* p, object data, int source, bool deferred) { return CanvasOf(p).Load(data, source, deferred); }
	public static void SavePicture(TMetaDraw* p, object data, int source, int type) { CanvasOf(p).Save(data, source, type); }
	public static void SetParams(TMetaDraw* p, int start, int count, Point[] pts, int flags) { CanvasOf(p).SetParams(start, count, pts); }

	// Window, life cycle and input: messages go on to Control, which raises the usual events.
	public static bool qs(CMDrawWrapper* p, int msg, ushort lo) { return false; }
	public static bool qq(CMDrawWrapper* p, int msg, ushort lo, ushort hi) { return false; }
	public static bool qr(CMDrawWrapper* p, int msg, uint wParam) { return false; }
	public static void re(CMDrawWrapper* p, int hwnd) { }
	public static void rm(IntPtr* link, Control owner)
	{
		CanvasOf((byte*)link - (long)Marshal.OffsetOf(typeof(CMDrawWrapper), "field_576")).Linked = true;
	}
	public static void rf(CMDrawWrapper* p, object owner) { CanvasOf(p).Linked = owner != null; }
	public static void ack(TMetaDraw* p) { }
	public static void acn(TMetaDraw* p) { CanvasOf(p).Invalidate(); }
	public static void acm(TMetaDraw* p) { }
	public static void aca(TMetaDraw* p, uint key, uint rep, uint mods) { }
	public static void abz(TMetaDraw* p, uint key, uint rep, uint mods) { }
	public static void aby(TMetaDraw* p, char ch, uint rep, uint state) { }
	public static uint GetMouseKeysState()
	{
		MouseButtons b = Control.MouseButtons; Keys k = Control.ModifierKeys;
		return (uint)(((b & MouseButtons.Left) != 0 ? 1 : 0) | ((b & MouseButtons.Right) != 0 ? 2 : 0) | ((k & Keys.Shift) != 0 ? 4 : 0)
			| ((k & Keys.Control) != 0 ? 8 : 0) | ((b & MouseButtons.Middle) != 0 ? 16 : 0));
	}
	public static void wk(TMetaDraw* p) { ((CMDrawWrapper*)p)->field_412 = 1; }
	/// <summary>Hands an arrow key that PreProcessMessage held back to the control's own WndProc.</summary>
	public static void SendMessageW(int hwnd, uint msg, uint wParam, int lParam)
	{
		// The Win32 SendMessageW can deliver to any window and returns the window procedure's
		// result. This stub returns nothing. It reaches only a window that belongs to a Control of
		// this process with a WindowTarget, and drops the message for any other handle.
		Control c = Control.FromHandle(new IntPtr(hwnd));
		if (c == null || c.WindowTarget == null)
			return;
		Message m = Message.Create(new IntPtr(hwnd), (int)msg, new IntPtr(wParam), new IntPtr(lParam));
		c.WindowTarget.OnMessage(ref m);
	}
	// No native window styles here: the control draws its border itself (field_556 stays null).
	public static int GetWindowLongW(HWND__* hwnd, int index) { return 0; }
	/// <summary>
	/// The Win32 SetWindowLongW writes the value at the given index into the window's data and
	/// returns the previous value. This stub ignores every argument and returns nothing.
	/// </summary>
	public static void SetWindowLongW(HWND__* hwnd, int index, int value) { }
	/// <summary>
	/// The Win32 SetWindowPos moves, sizes or reorders the window as its flags say, and returns
	/// whether it succeeded. This stub changes nothing and returns nothing.
	/// </summary>
	public static void SetWindowPos(HWND__* hwnd, int after, int x, int y, int cx, int cy, uint flags) { }
	public static void rg(CMDrawWrapper* p) { MessageBox.Show("MetaDraw (engine stand-in)", "About MetaDraw"); }

	// Display settings
	public static void aaq(TMetaDraw* p, int on) { Canvas c = CanvasOf(p); c.W->field_296 = on != 0 ? 0 : 1; c.Invalidate(); }
	public static void abs(TMetaDraw* p, int what, int arg) { CanvasOf(p).Invalidate(); }
	public static void aav(TMetaDraw* p, int v) { CanvasOf(p).W->field_48 = v; }
	public static void aau(TMetaDraw* p, int v) { Canvas c = CanvasOf(p); c.W->field_60 = v; c.Invalidate(); }
	public static float aat(TMetaDraw* p) { return CanvasOf(p).Zoom; }
	public static void aas(TMetaDraw* p, float v) { Canvas c = CanvasOf(p); c.Zoom = v; c.Invalidate(); }
	public static void aar(TMetaDraw* p, int v) { CanvasOf(p).W->field_380 = v; }
	public static void abk(TMetaDraw* p, int v) { CanvasOf(p).W->field_68 = v; }
	public static float aax(TMetaDraw* p) { return CanvasOf(p).MarkerSize; }
	public static void aaw(TMetaDraw* p, float v) { CanvasOf(p).MarkerSize = v; }
	public static void aao(TMetaDraw* p, int v) { }
	public static void aam(TMetaDraw* p, int v) { }
	public static int zg(TMetaDraw* p) { return CanvasOf(p).Gradient; }
	public static void zf(TMetaDraw* p, int v) { CanvasOf(p).Gradient = v; }
	public static int ze(TMetaDraw* p) { return CanvasOf(p).BackAlign; }
	public static void zd(TMetaDraw* p, int v) { CanvasOf(p).BackAlign = v; }
	public static void aaz(TMetaDraw* p, uint v) { Canvas c = CanvasOf(p); c.W->field_24 = (int)v; c.Invalidate(); }
	public static void aay(TMetaDraw* p, uint v) { Canvas c = CanvasOf(p); c.W->field_28 = (int)v; c.Invalidate(); }

	// Units: logical units throughout, so ScaleUnits converts nothing: SaveLabelImage (Main.SaveLabelImage.vb) gives
	// Clip* the label's pixel numbers while ScaleUnits is Inches (Main.Startup.vb:259-260).
	public static float pn(CMDrawWrapper* p, int v) { return v; }
	public static float pp(CMDrawWrapper* p, int v) { return v; }
	public static int pm(CMDrawWrapper* p, float v) { CanvasOf(p); return (int)Math.Round(v); }
	public static int po(CMDrawWrapper* p, float v) { CanvasOf(p); return (int)Math.Round(v); }

	// Picture geometry: 0 X offset, 1 Y offset, 2 X size, 3 Y size / 0 left, 1 top, 2 width, 3 height
	public static int abj(TMetaDraw* p) { return CanvasOf(p).Geo[0]; }
	public static int abi(TMetaDraw* p) { return CanvasOf(p).Geo[1]; }
	public static int abh(TMetaDraw* p) { return CanvasOf(p).Geo[2]; }
	public static int abg(TMetaDraw* p) { return CanvasOf(p).Geo[3]; }
	public static void abv(TMetaDraw* p, int v, uint which) { CanvasOf(p).Geo[which & 3] = v; }
	public static int abf(TMetaDraw* p) { return CanvasOf(p).Pic[0]; }
	public static int abe(TMetaDraw* p) { return CanvasOf(p).Pic[1]; }
	public static int abd(TMetaDraw* p) { return CanvasOf(p).Pic[2]; }
	public static int abc(TMetaDraw* p) { return CanvasOf(p).Pic[3]; }
	public static void abt(TMetaDraw* p, int v, uint which) { Canvas c = CanvasOf(p); c.Pic[which & 3] = v; c.Invalidate(); }
	public static int abb(TMetaDraw* p) { return CanvasOf(p).Orig[0]; }
	public static int aba(TMetaDraw* p) { return CanvasOf(p).Orig[1]; }
	public static void abu(TMetaDraw* p, int v, uint which) { CanvasOf(p).Orig[which & 1] = v; }
	public static void* ys(TMetaDraw* p) { return CanvasOf(p).Main != null ? p : null; }
	public static int ym(TMContainer* p, int a, int b) { return p == null ? 0 : CanvasOf(p).Objs.Count; }
	public static int ym(uint image, int a, int b) { return image != 0 ? 1 : 0; }

	// Attributes of the current object (or of new objects when no object is current)
	public static uint st(TMetaDraw* p) { return (uint)CanvasOf(p).Get(At.DrawMode); }
	public static void tz(TMetaDraw* p, uint v) { CanvasOf(p).Set(At.DrawMode, v); }
	public static int su(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.BackStyle); }
	public static void ua(TMetaDraw* p, short v) { CanvasOf(p).Set(At.BackStyle, v); }
	public static uint sv(TMetaDraw* p) { return (uint)CanvasOf(p).Get(At.BackColor); }
	public static void ub(TMetaDraw* p, uint v) { CanvasOf(p).Set(At.BackColor, v); }
	public static int sw(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.LineStyle); }
	public static void uc(TMetaDraw* p, short v) { CanvasOf(p).Set(At.LineStyle, v); }
	public static float sx(TMetaDraw* p) { return (float)CanvasOf(p).Get(At.LineWidth); }
	public static void ud(TMetaDraw* p, float v) { CanvasOf(p).Set(At.LineWidth, v); }
	public static uint sy(TMetaDraw* p) { return (uint)CanvasOf(p).Get(At.LineColor); }
	public static void ue(TMetaDraw* p, uint v) { CanvasOf(p).Set(At.LineColor, v); }
	public static int ta(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.FillStyle); }
	public static void uf(TMetaDraw* p, short v) { CanvasOf(p).Set(At.FillStyle, v); }
	public static uint tb(TMetaDraw* p) { return (uint)CanvasOf(p).Get(At.FillColor); }
	public static void ug(TMetaDraw* p, uint v) { CanvasOf(p).Set(At.FillColor, v); }
	public static uint tl(TMetaDraw* p) { return (uint)CanvasOf(p).Get(At.TextColor); }
	public static void uq(TMetaDraw* p, uint v) { CanvasOf(p).Set(At.TextColor, v); }
	public static int tm(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.HAlign); }
	public static void ur(TMetaDraw* p, short v) { CanvasOf(p).Set(At.HAlign, v); }
	public static int tn(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.VAlign); }
	public static void us(TMetaDraw* p, short v) { CanvasOf(p).Set(At.VAlign, v); }
	public static char* aal(TMetaDraw* p) { Canvas c = CanvasOf(p); return c.Str(0, c.Src.Text); }
	public static int to(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.TextStyle); }
	public static void ut(TMetaDraw* p, short v) { CanvasOf(p).Set(At.TextStyle, v); }
	public static float tc(TMetaDraw* p) { return (float)CanvasOf(p).Get(At.FontOrient); }
	public static void uh(TMetaDraw* p, float v) { CanvasOf(p).Set(At.FontOrient, v); }
	public static int td(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Bold); }
	public static void ui(TMetaDraw* p, int v) { CanvasOf(p).Set(At.Bold, v); }
	public static int te(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Italic); }
	public static void uj(TMetaDraw* p, int v) { CanvasOf(p).Set(At.Italic, v); }
	public static int tf(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Strike); }
	public static void uk(TMetaDraw* p, int v) { CanvasOf(p).Set(At.Strike, v); }
	public static int tg(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Underline); }
	public static void ul(TMetaDraw* p, int v) { CanvasOf(p).Set(At.Underline, v); }
	public static float th(TMetaDraw* p) { return (float)CanvasOf(p).Get(At.FontSize); }
	public static void um(TMetaDraw* p, float v) { CanvasOf(p).Set(At.FontSize, v); }
	public static float ti(TMetaDraw* p) { return (float)CanvasOf(p).Get(At.FontWidth); }
	public static void un(TMetaDraw* p, float v) { CanvasOf(p).Set(At.FontWidth, v); }
	public static char* tj(TMetaDraw* p) { Canvas c = CanvasOf(p); return c.Str(1, c.Src.FontName); }
	public static int tk(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.CharSet); }
	public static void up(TMetaDraw* p, short v) { CanvasOf(p).Set(At.CharSet, v); }
	/// <summary>Never null: Mono's window creation fails on a null Text.</summary>
	public static string pf(char* s) { return s == null ? "" : new string(s); }
	public static string pg(sbyte* s) { return s == null ? "" : new string(s); }

	// Objects
	public static THandle ve(TMetaDraw* p) { return ToHandle(CanvasOf(p).Current); }
	public static void abl(TMetaDraw* p, THandle h) { CanvasOf(p).SetCurrent(ToInt(h)); }
	public static int aaj(TMetaDraw* p, THandle h) { return CanvasOf(p).Targets(ToInt(h)).Count; }
	public static int aai(TMetaDraw* p) { Canvas c = CanvasOf(p); Obj o = c.Find(c.Current); return o == null ? 0 : c.Objs.IndexOf(o) + 1; }
	public static void aah(TMetaDraw* p, int n) { Canvas c = CanvasOf(p); if (n >= 1 && n <= c.Objs.Count) c.Current = c.Objs[n - 1].Id; }
	public static char* aag(TMetaDraw* p) { CanvasOf(p); return null; }
	public static sbyte* aae(TMetaDraw* p) { CanvasOf(p); return null; }
	public static int aaa(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.TagsCount); }
	public static void zz(TMetaDraw* p, short v) { CanvasOf(p).Set(At.TagsCount, v); }
	public static char* zy(TMetaDraw* p, short idx) { CanvasOf(p); return null; }
	public static int zu(TMetaDraw* p) { Canvas c = CanvasOf(p); Obj o = c.Find(c.Current); return o == null ? 0 : o.Type; }
	public static void zt(TMetaDraw* p, int v) { Canvas c = CanvasOf(p); Obj o = c.Find(c.Current); if (o != null) { o.Type = v; c.Invalidate(); } }
	public static int abp(TMetaDraw* p, int flag) { return CanvasOf(p).GetFlag(flag) ? 1 : 0; }
	public static void abm(TMetaDraw* p, int flag, int v) { CanvasOf(p).SetFlag(flag, v != 0); }
	public static int zs(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.HotSpot); }
	public static void zr(TMetaDraw* p, int v) { CanvasOf(p).Set(At.HotSpot, v); }
	public static float tp(TMetaDraw* p) { Canvas c = CanvasOf(p); Obj o = c.Find(c.Current); return o == null ? 0f : o.Quarter * 90f; }
	public static void uu(TMetaDraw* p, float v) { Canvas c = CanvasOf(p); Obj o = c.Find(c.Current); if (o != null) c.Rotate(o, (((int)Math.Round(v / 90f) - o.Quarter) % 4 + 4) % 4); }
	public static int zq(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Status); }
	public static void zp(TMetaDraw* p, int v) { CanvasOf(p).Set(At.Status, v); }
	public static int abo(TMetaDraw* p, int side) { Canvas c = CanvasOf(p); Obj o = c.Find(c.Current); if (o == null) return 0; Rectangle r = o.R; return side == 0 ? r.Left : side == 1 ? r.Top : side == 2 ? r.Right : r.Bottom; }
	public static int yu(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Resolution); }
	public static void yt(TMetaDraw* p, int v) { CanvasOf(p).Set(At.Resolution, v); }
	public static int abn(TMetaDraw* p, int type, int v) { return CanvasOf(p).Convert(type, v); }
	public static THandle zl(TMetaDraw* p, short idx) { Canvas c = CanvasOf(p); return ToHandle(idx >= 0 && idx < c.Objs.Count ? c.Objs[idx].Id : 0); }

	// Links and shadows: kept per object, nothing draws them.
	public static int tu(TMetaDraw* p, int i) { return (int)CanvasOf(p).Get(Canvas.Link(i, 0)); }
	public static void uz(TMetaDraw* p, int i, short v) { CanvasOf(p).Set(Canvas.Link(i, 0), v); }
	public static float tv(TMetaDraw* p, int i) { return (float)CanvasOf(p).Get(Canvas.Link(i, 1)); }
	public static void va(TMetaDraw* p, int i, float v) { CanvasOf(p).Set(Canvas.Link(i, 1), v); }
	public static float tw(TMetaDraw* p, int i) { return (float)CanvasOf(p).Get(Canvas.Link(i, 2)); }
	public static void vb(TMetaDraw* p, int i, float v) { CanvasOf(p).Set(Canvas.Link(i, 2), v); }
	public static int tx(TMetaDraw* p, int i) { return (int)CanvasOf(p).Get(Canvas.Link(i, 3)); }
	public static void vc(TMetaDraw* p, int i, short v) { CanvasOf(p).Set(Canvas.Link(i, 3), v); }
	public static THandle zn(TMetaDraw* p, int i) { return ToHandle((int)CanvasOf(p).Get(Canvas.Link(i, 4))); }
	public static void zm(TMetaDraw* p, int i, THandle h) { CanvasOf(p).Set(Canvas.Link(i, 4), ToInt(h)); }
	public static uint ty(TMetaDraw* p, int i) { return (uint)CanvasOf(p).Get(Canvas.Link(i, 5)); }
	public static void vd(TMetaDraw* p, int i, uint v) { CanvasOf(p).Set(Canvas.Link(i, 5), v); }
	public static THandle zj(TMetaDraw* p) { return ToHandle((int)CanvasOf(p).Get(At.LinkLabel)); }
	public static void zi(TMetaDraw* p, THandle h) { CanvasOf(p).Set(At.LinkLabel, ToInt(h)); }
	public static int zk(TMetaDraw* p) { CanvasOf(p); return 0; }
	public static int tq(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.Shadow); }
	public static void uv(TMetaDraw* p, short v) { CanvasOf(p).Set(At.Shadow, v); }
	public static uint tr(TMetaDraw* p) { return (uint)CanvasOf(p).Get(At.ShadowColor); }
	public static void uw(TMetaDraw* p, uint v) { CanvasOf(p).Set(At.ShadowColor, v); }
	public static int ts(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.ShadowOfsX); }
	public static void ux(TMetaDraw* p, int v) { CanvasOf(p).Set(At.ShadowOfsX, v); }
	public static int tt(TMetaDraw* p) { return (int)CanvasOf(p).Get(At.ShadowOfsY); }
	public static void uy(TMetaDraw* p, int v) { CanvasOf(p).Set(At.ShadowOfsY, v); }

	// Undo
	public static int zc(TMetaDraw* p) { return CanvasOf(p).UndoLevels; }
	public static void zb(TMetaDraw* p, short v) { CanvasOf(p).UndoLevels = v; }
	public static int za(TMetaDraw* p) { return CanvasOf(p).UndoGrouping; }
	public static void yz(TMetaDraw* p, int v) { CanvasOf(p).UndoGrouping = v; }
	public static int yy(TMetaDraw* p) { return CanvasOf(p).Undos.Count; }
	public static void yx(TMetaDraw* p, short v) { if (v == 0) CanvasOf(p).Undos.Clear(); }
	public static int yw(TMetaDraw* p) { return CanvasOf(p).Redos.Count; }
	public static void yv(TMetaDraw* p, short v) { if (v == 0) CanvasOf(p).Redos.Clear(); }
	public static int xf(TMetaDraw* p, short levels) { Canvas c = CanvasOf(p); return c.Step(c.Undos, c.Redos, levels); }
	public static int xe(TMetaDraw* p, short levels) { Canvas c = CanvasOf(p); return c.Step(c.Redos, c.Undos, levels); }

	// Methods
	public static void zo(TMetaDraw* p, int act) { CanvasOf(p).Action(act); }
	public static void xv(TMetaDraw* p) { CanvasOf(p).Invalidate(); }
	public static void xu(TMetaDraw* p) { Canvas c = CanvasOf(p); c.Snapshot(); c.Objs.Clear(); c.Current = 0; c.Invalidate(); }
	public static void xt(TMetaDraw* p, int type, int arg) { AddObject(p, type, 0, 0, 0, 0, true); }
	public static void xs(TMetaDraw* p, THandle h) { CanvasOf(p).Remove(ToInt(h)); }
	public static void xm(TMetaDraw* p, int move) { CanvasOf(p).Move(move); }
	public static void xl(TMetaDraw* p, THandle src, THandle dst, int type) { CanvasOf(p); }
	public static void xj(TMetaDraw* p, short type) { CanvasOf(p).RotatePicture(type); }
	public static int xb(TMetaDraw* p, THandle h, short flags) { return CanvasOf(p).Overlapped(ToInt(h)); }
	public static int xa(TMetaDraw* p, int delta) { CanvasOf(p); return 0; }
	public static int wz(TMetaDraw* p, int mask, int src) { CanvasOf(p); return 0; }
	public static int wy(TMetaDraw* p, int mask, int dst) { CanvasOf(p); return 0; }
	public static void wr(TMetaDraw* p, int hdc) { CanvasOf(p); }
}

/// <summary>Attribute slots of an object (links take 6 slots for each of 5 link indexes from Link0).</summary>
enum At { DrawMode, BackStyle, BackColor, LineStyle, LineWidth, LineColor, FillStyle, FillColor, TextColor, HAlign, VAlign,
	TextStyle, FontOrient, Bold, Italic, Strike, Underline, FontSize, FontWidth, CharSet, HotSpot, Status, Resolution,
	TagsCount, Shadow, ShadowColor, ShadowOfsX, ShadowOfsY, LinkLabel, Link0 = 32, Count = 64 }

/// <summary>One drawing object. R is its bounds in logical units; a banner's bounds follow its text.</summary>
sealed class Obj
{
	public int Id, Type, Quarter;
	public Rectangle R;
	public Point Anchor, Round;
	/// <summary>Back: the main picture as an object (object 1 when loaded), drawn as the picture area.</summary>
	public bool Banner, Selected, Visible = true, Opened, Back;
	public string Text = "", FontName = "Arial";
	public double[] A = new double[(int)At.Count];
	public Bitmap Pic;
	public Obj Clone() { Obj o = (Obj)MemberwiseClone(); o.A = (double[])A.Clone(); return o; }
}

/// <summary>The state of the drawing an undo step returns to.</summary>
sealed class Snap
{
	public List<Obj> Objs = new List<Obj>();
	public int Current;
	public Bitmap Main;
	public int[] Pic;
}

unsafe sealed class Canvas
{
	public CMDrawWrapper* W;
	public WeakReference Owner;
	public Action<Control, int> Change;
	public bool Linked;
	public int Current, NextId = 10, UndoLevels, UndoGrouping, Gradient, BackAlign;
	public float Zoom = 1f, MarkerSize = 6f;
	public List<Obj> Objs = new List<Obj>();
	public Obj Def = new Obj();
	public Bitmap Main, Insert, Pending;
	public int[] Geo = { 0, 0, 5760, 5760 }, Pic = { 0, 0, 1000, 1000 }, Orig = { 5760, 5760 };
	public List<Snap> Undos = new List<Snap>(), Redos = new List<Snap>();
	IntPtr[] strs = new IntPtr[2];
	Snap drag; Point dragFrom; bool dragged;
	static readonly Bitmap MeasureBitmap = new Bitmap(1, 1);
	static readonly Graphics Measure = Graphics.FromImage(MeasureBitmap);

	public static CMDrawWrapper* Create(Control owner, Action<Control, int> change)
	{
		CMDrawWrapper* w = (CMDrawWrapper*)Marshal.AllocHGlobal(sizeof(CMDrawWrapper));
		*w = default(CMDrawWrapper);
		Canvas c = new Canvas { W = w, Owner = new WeakReference(owner), Change = change };
		w->canvas = GCHandle.ToIntPtr(GCHandle.Alloc(c));
		// The designer leaves out every property equal to its default, so the engine starts there.
		w->field_16 = 0x80; w->field_20 = 10; w->field_24 = ColorTranslator.ToOle(SystemColors.Window);
		w->field_28 = ColorTranslator.ToOle(SystemColors.ActiveBorder); w->field_32 = 3; w->field_36 = w->field_40 = 20;
		w->field_56 = 3; w->field_72 = -1; w->field_76 = -1; w->field_300 = 1; w->field_348 = 1; w->field_352 = 3; w->field_560 = 1;
		double[] a = c.Def.A;
		a[(int)At.DrawMode] = 13; a[(int)At.BackColor] = ColorTranslator.ToOle(Color.Gray); a[(int)At.LineWidth] = 1;
		a[(int)At.FillColor] = ColorTranslator.ToOle(Color.White); a[(int)At.FontSize] = 12;
		return w;
	}

	public static void Destroy(CMDrawWrapper* w)
	{
		GCHandle h = GCHandle.FromIntPtr(w->canvas);
		Canvas c = (Canvas)h.Target;
		foreach (IntPtr s in c.strs)
			if (s != IntPtr.Zero) Marshal.FreeHGlobal(s);
		h.Free();
		Marshal.FreeHGlobal((IntPtr)w);
	}

	/// <summary>The canvas behind an engine pointer. A picture kept by the one-argument LoadPicture
	/// becomes the main picture at the next call, unless that call adds a picture object.</summary>
	public static Canvas Of(void* p, bool commit)
	{
		Canvas c = (Canvas)GCHandle.FromIntPtr(((CMDrawWrapper*)p)->canvas).Target;
		if (commit && c.Pending != null)
		{
			Bitmap b = c.Pending;
			c.Pending = null;
			c.SetMain(b);
		}
		return c;
	}

	public static bool IsPicture(int type) { return type == 11 || type == 12 || type == 13 || type == 16; }
	public static At Link(int idx, int kind) { return At.Link0 + Math.Min(Math.Max(idx, 0), 4) * 6 + kind; }
	static Color Ole(double v) { return ColorTranslator.FromOle((int)(uint)(long)v); }

	public void Invalidate()
	{
		Control c = Owner.Target as Control;
		if (Linked && c != null && (W->field_296 & 1) == 0)
			c.Invalidate();
	}

	public char* Str(int slot, string s)
	{
		if (strs[slot] != IntPtr.Zero) Marshal.FreeHGlobal(strs[slot]);
		strs[slot] = Marshal.StringToHGlobalUni(s ?? "");
		return (char*)strs[slot];
	}

	// ---- objects and attributes

	public Obj Find(int id) { return id >= 10 ? Objs.Find(o => o.Id == id) : null; }

	/// <summary>Objects a handle means: an id, 4 the current object, 2/3 the selection, 1/5 all.</summary>
	public List<Obj> Targets(int h)
	{
		if (h == 4) h = Current;
		if (h >= 10) { Obj o = Find(h); return o == null ? new List<Obj>() : new List<Obj> { o }; }
		if (h == 2 || h == 3) return Objs.FindAll(o => o.Selected);
		if (h == 1 || h == 5) return new List<Obj>(Objs);
		return new List<Obj>();
	}

	/// <summary>The object attribute getters read: the current object, else the defaults.</summary>
	public Obj Src
	{
		get
		{
			Obj o = Find(Current) ?? (Current == 2 || Current == 3 ? Objs.Find(x => x.Selected) : null);
			return o ?? Def;
		}
	}

	List<Obj> AttrTargets() { return Current >= 10 || Current == 2 || Current == 3 ? Targets(Current) : new List<Obj>(); }

	public double Get(At a) { return Src.A[(int)a]; }

	public void Set(At a, double v)
	{
		List<Obj> ts = AttrTargets();
		if (ts.Count == 0) Def.A[(int)a] = v;
		foreach (Obj o in ts) { o.A[(int)a] = v; Layout(o); }
		Invalidate();
	}

	public void SetText(string s, bool font)
	{
		List<Obj> ts = AttrTargets();
		if (ts.Count == 0 && font) Def.FontName = s ?? "";
		foreach (Obj o in ts)
		{
			if (font) o.FontName = s ?? ""; else o.Text = s ?? "";
			Layout(o);
		}
		Invalidate();
	}

	public void SetCurrent(int h)
	{
		if (h != 4) Current = h;
	}

	public bool GetFlag(int flag)
	{
		List<Obj> ts = Targets(Current);
		return ts.Count > 0 && ts.TrueForAll(o => flag == 0 ? o.Visible : flag == 1 ? o.Selected : o.Opened);
	}

	public void SetFlag(int flag, bool v)
	{
		foreach (Obj o in Targets(Current))
		{
			if (flag == 0) o.Visible = v; else if (flag == 1) o.Selected = v; else o.Opened = v;
		}
		Invalidate();
	}

	public void Add(int type, int l, int t, int r, int b, bool atPoint)
	{
		Snapshot();
		Obj o = Def.Clone();
		o.Id = NextId++; o.Type = type; o.Text = ""; o.Selected = true; o.Visible = true;
		if (IsPicture(type))
		{
			o.Pic = Pending ?? Insert;
			Pending = null;
		}
		if (atPoint && type == 10)
		{
			o.Banner = true; o.Anchor = new Point(l, t);
		}
		else if (atPoint)
			o.R = new Rectangle(l, t, o.Pic != null ? o.Pic.Width : 0, o.Pic != null ? o.Pic.Height : 0);
		else
			o.R = Rectangle.FromLTRB(Math.Min(l, r), Math.Min(t, b), Math.Max(l, r), Math.Max(t, b));
		Layout(o);
		foreach (Obj x in Objs) x.Selected = false;
		Objs.Add(o);
		Current = o.Id;
		Invalidate();
	}

	public void Remove(int h)
	{
		List<Obj> ts = Targets(h);
		if (ts.Count == 0) return;
		Snapshot();
		foreach (Obj o in ts) Objs.Remove(o);
		if (Find(Current) == null && Current >= 10) Current = 0;
		Invalidate();
	}

	public void SetParams(int start, int count, Point[] pts)
	{
		Obj o = Find(Current);
		if (o == null || pts == null || count < 1 || start < 0 || start >= pts.Length) return;
		o.Round = pts[start];
		Invalidate();
	}

	/// <summary>Turns an object by quarter turns about its centre.</summary>
	public void Rotate(Obj o, int quarters)
	{
		o.Quarter = (o.Quarter + quarters) % 4;
		if (!o.Banner && quarters % 2 == 1)
			o.R = new Rectangle(o.R.X + (o.R.Width - o.R.Height) / 2, o.R.Y + (o.R.Height - o.R.Width) / 2, o.R.Height, o.R.Width);
		Layout(o);
		Invalidate();
	}

	/// <summary>A banner's bounds: its text's size at the anchor, placed by TextHAlign.</summary>
	void Layout(Obj o)
	{
		if (!o.Banner) return;
		Size s = TextSize(o);
		int h = (int)o.A[(int)At.HAlign];
		int left = o.Anchor.X - (h == 1 ? s.Width / 2 : h == 2 ? s.Width : 0);
		o.R = o.Quarter % 2 == 0 ? new Rectangle(left, o.Anchor.Y, s.Width, s.Height)
			: new Rectangle(left + (s.Width - s.Height) / 2, o.Anchor.Y + (s.Height - s.Width) / 2, s.Height, s.Width);
	}

	static StringFormat Banner()
	{
		StringFormat f = (StringFormat)StringFormat.GenericTypographic.Clone();
		f.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces | StringFormatFlags.NoWrap;
		return f;
	}

	static Font MakeFont(Obj o)
	{
		FontStyle st = (o.A[(int)At.Bold] != 0 ? FontStyle.Bold : 0) | (o.A[(int)At.Italic] != 0 ? FontStyle.Italic : 0)
			| (o.A[(int)At.Underline] != 0 ? FontStyle.Underline : 0) | (o.A[(int)At.Strike] != 0 ? FontStyle.Strikeout : 0);
		float px = (float)Math.Max(1.0, o.A[(int)At.FontSize] * 96.0 / 72.0);
		try { return new Font(string.IsNullOrEmpty(o.FontName) ? "Arial" : o.FontName, px, st, GraphicsUnit.Pixel); }
		catch (ArgumentException) { return new Font(FontFamily.GenericSansSerif, px, st, GraphicsUnit.Pixel); }
	}

	static Size TextSize(Obj o)
	{
		using (Font f = MakeFont(o))
		using (StringFormat sf = Banner())
			lock (Measure)
			{
				SizeF s = Measure.MeasureString(o.Text, f, PointF.Empty, sf);
				return new Size((int)Math.Ceiling(s.Width), (int)Math.Ceiling(Math.Max(s.Height, f.GetHeight(Measure))));
			}
	}

	// ---- actions, order, undo

	public void Action(int act)
	{
		List<Obj> ts = Targets(Current);
		if (ts.Count == 0) return;
		switch (act)
		{
			case 2: case 3: case 4: case 5:             // SendBack, MoveFront, OneDown, OneUp
				Snapshot();
				foreach (Obj o in ts)
				{
					int i = Objs.IndexOf(o);
					int j = act == 2 ? 0 : act == 3 ? Objs.Count - 1 : act == 4 ? Math.Max(i - 1, 0) : Math.Min(i + 1, Objs.Count - 1);
					Objs.RemoveAt(i); Objs.Insert(j, o);
				}
				break;
			case 8: case 9:                             // RotateLeft, RotateRight
				Snapshot();
				foreach (Obj o in ts) Rotate(o, act == 9 ? 1 : 3);
				break;
			case 14:                                    // Duplicate
				Snapshot();
				foreach (Obj o in ts)
				{
					Obj d = o.Clone(); d.Id = NextId++; o.Selected = false;
					Objs.Add(d); Current = d.Id;
				}
				break;
			case 15:                                    // btiSelect
				foreach (Obj o in ts) o.Selected = true;
				break;
			case 16:                                    // Bold
				foreach (Obj o in ts) { o.A[(int)At.Bold] = 1; Layout(o); }
				break;
		}
		Invalidate();
	}

	public void Move(int move)
	{
		int i = Objs.IndexOf(Find(Current));
		int j = move == 0 ? i + 1 : move == 1 ? i - 1 : move == 2 ? 0 : move == 3 ? Objs.Count - 1 : -1;
		if (j >= 0 && j < Objs.Count) Current = Objs[j].Id;
	}

	public int Overlapped(int h)
	{
		Obj o = Find(h == 4 ? Current : h);
		return o == null ? 0 : Objs.FindAll(x => x != o && x.R.IntersectsWith(o.R)).Count;
	}

	Snap Capture()
	{
		Snap s = new Snap { Current = Current, Main = Main, Pic = (int[])Pic.Clone() };
		foreach (Obj o in Objs) s.Objs.Add(o.Clone());
		return s;
	}

	void Push(List<Snap> stack, Snap s)
	{
		stack.Add(s);
		while (stack.Count > Math.Max(UndoLevels, 1)) stack.RemoveAt(0);
	}

	/// <summary>Keeps the drawing as it is now for Undo (UndoLevels steps, at least one).</summary>
	public void Snapshot()
	{
		Snapshot(Capture());
	}

	void Snapshot(Snap s)
	{
		Push(Undos, s);
		Redos.Clear();
	}

	public int Step(List<Snap> from, List<Snap> to, int levels)
	{
		int n = 0;
		for (; n < levels && from.Count > 0; n++)
		{
			Push(to, Capture());
			Snap s = from[from.Count - 1];
			from.RemoveAt(from.Count - 1);
			Objs = s.Objs; Current = s.Current; Main = s.Main; Pic = s.Pic;
			W->field_8 = Main != null ? 1 : 0;
		}
		Invalidate();
		return n;
	}

	// ---- pictures

	void SetMain(Bitmap b)
	{
		Objs.Clear(); Undos.Clear(); Redos.Clear();
		Current = 0;
		Main = b;
		if (b != null)
		{
			Pic[0] = Pic[1] = 0; Pic[2] = b.Width; Pic[3] = b.Height;
			Orig[0] = b.Width; Orig[1] = b.Height;
		}
		W->field_8 = b != null ? 1 : 0;
		if (b != null)
		{
			// The picture is object 1, current, with the objects added after it above it.
			Obj o = Def.Clone();
			o.Id = NextId++; o.Type = 11; o.Text = ""; o.Back = true; o.R = new Rectangle(0, 0, b.Width, b.Height);
			Objs.Add(o);
			Current = o.Id;
		}
		Invalidate();
	}

	/// <summary>Source 0 replaces the drawing with the picture, source 1 keeps it for the next
	/// picture object; without a source (deferred) it waits to see which of the two is meant.</summary>
	public int Load(object data, int source, bool deferred)
	{
		Bitmap b = data is string ? ReadImage((string)data) : data is Image ? new Bitmap((Image)data) : null;
		if (deferred)
			Pending = b;
		else if (source == 0)
			SetMain(b);
		else if (source == 1)
		{
			Insert = b;
			W->field_12 = b != null ? W->field_12 + 1 : 0;
		}
		else
			return 0;
		return b != null ? 1 : 0;
	}

	static Bitmap ReadImage(string path)
	{
		string file = WindowsPath.Find(path);
		if (!File.Exists(file)) return null;
		try
		{
			using (MemoryStream ms = new MemoryStream(File.ReadAllBytes(file)))
			using (Image img = Image.FromStream(ms))
				return new Bitmap(img);
		}
		catch (ArgumentException) { return null; }
		catch (OutOfMemoryException) { return null; }       // what GDI+ throws for an unknown format
	}

	/// <summary>Writes the clip rectangle (ClipLeft/Top/Width/Height), or the whole picture when no
	/// clip is set, as BMP, JPEG, PNG, GIF or TIFF by the type argument, else by the extension.</summary>
	public void Save(object data, int source, int type)
	{
		Rectangle r = W->field_320 > 0 && W->field_324 > 0 ? new Rectangle(W->field_312, W->field_316, W->field_320, W->field_324)
			: new Rectangle(Pic[0], Pic[1], Math.Max(Pic[2], 1), Math.Max(Pic[3], 1));
		string file = data as string;
		if (type == 0) type = W->field_20;
		string ext = file == null ? "" : Path.GetExtension(file).ToLowerInvariant();
		ImageFormat fmt = type == 1 ? ImageFormat.Bmp : type == 14 ? ImageFormat.Jpeg : type == 15 ? ImageFormat.Gif
			: type == 20 ? ImageFormat.Png : type == 21 ? ImageFormat.Tiff : ext == ".jpg" || ext == ".jpeg" ? ImageFormat.Jpeg
			: ext == ".png" ? ImageFormat.Png : ext == ".gif" ? ImageFormat.Gif : ext == ".tif" || ext == ".tiff" ? ImageFormat.Tiff : ImageFormat.Bmp;
		using (Bitmap bmp = new Bitmap(r.Width, r.Height, PixelFormat.Format24bppRgb))
		{
			using (Graphics g = Graphics.FromImage(bmp))
			{
				g.Clear(Color.White);
				g.InterpolationMode = InterpolationMode.NearestNeighbor;
				g.PixelOffsetMode = PixelOffsetMode.Half;
				g.TranslateTransform(-r.X, -r.Y);
				Render(g);
			}
			if (file != null)
				using (FileStream fs = new FileStream(WindowsPath.Find(file), FileMode.Create, FileAccess.Write))
					bmp.Save(fs, fmt);
			else if (data is Stream)
				bmp.Save((Stream)data, fmt);
		}
	}

	/// <summary>Turns the main picture a quarter turn left (0), right (1) or half a turn (2).</summary>
	public void RotatePicture(int type)
	{
		if (Main == null || type < 0 || type > 2) return;
		Snapshot();
		// A copy, so the undo step keeps the picture as it was.
		Bitmap b = (Bitmap)Main.Clone();
		b.RotateFlip(type == 1 ? RotateFlipType.Rotate90FlipNone : type == 0 ? RotateFlipType.Rotate270FlipNone : RotateFlipType.Rotate180FlipNone);
		Main = b;
		if (type != 2)
		{
			int t = Pic[2]; Pic[2] = Pic[3]; Pic[3] = t;
			t = Orig[0]; Orig[0] = Orig[1]; Orig[1] = t;
			foreach (Obj o in Objs)
				if (o.Back) o.R = new Rectangle(o.R.X, o.R.Y, o.R.Height, o.R.Width);
		}
		Invalidate();
	}

	// ---- drawing

	static readonly HatchStyle[] Hatches = { HatchStyle.Horizontal, HatchStyle.Vertical, HatchStyle.ForwardDiagonal,
		HatchStyle.BackwardDiagonal, HatchStyle.Cross, HatchStyle.DiagonalCross };

	/// <summary>Draws the picture area and the visible objects, the main picture in its place in
	/// their order, in logical units.</summary>
	void Render(Graphics g)
	{
		Rectangle pr = new Rectangle(Pic[0], Pic[1], Pic[2], Pic[3]);
		using (SolidBrush b = new SolidBrush(Ole(W->field_24)))
			g.FillRectangle(b, pr);
		foreach (Obj o in Objs)
			if (o.Visible && o.Back) g.DrawImage(Main, pr);
			else if (o.Visible) Draw(g, o);
	}

	static void Draw(Graphics g, Obj o)
	{
		double[] a = o.A;
		bool turned = o.Quarter % 2 == 1;
		float w = turned ? o.R.Height : o.R.Width, h = turned ? o.R.Width : o.R.Height;
		GraphicsState gs = g.Save();
		g.TranslateTransform(o.R.X + o.R.Width / 2f, o.R.Y + o.R.Height / 2f);
		g.RotateTransform(90f * o.Quarter);
		RectangleF box = new RectangleF(-w / 2, -h / 2, w, h);
		int ls = (int)a[(int)At.LineStyle] & 15, fs = (int)a[(int)At.FillStyle];
		using (Pen pen = new Pen(Ole(a[(int)At.LineColor]), (float)Math.Max(1.0, a[(int)At.LineWidth])))
		using (Brush fill = fs >= 2 && fs <= 7 ? new HatchBrush(Hatches[fs - 2], Ole(a[(int)At.FillColor]), Color.Transparent)
			: (Brush)new SolidBrush(Ole(a[(int)At.FillColor])))
		{
			if (ls >= 1 && ls <= 4) pen.DashStyle = (DashStyle)ls;
			bool line = ls != 5, filled = fs != 1;
			switch (o.Type)
			{
				case 10:
					if (a[(int)At.BackStyle] == 1)
						using (SolidBrush bb = new SolidBrush(Ole(a[(int)At.BackColor]))) g.FillRectangle(bb, box);
					using (Font f = MakeFont(o))
					using (SolidBrush tb = new SolidBrush(Ole(a[(int)At.TextColor])))
					using (StringFormat sf = Banner())
					{
						if (!o.Banner)
						{
							sf.FormatFlags &= ~StringFormatFlags.NoWrap;
							sf.Alignment = (StringAlignment)Math.Min((int)a[(int)At.HAlign], 2);
							sf.LineAlignment = (StringAlignment)Math.Min((int)a[(int)At.VAlign], 2);
						}
						// Without smoothing, libgdiplus drops an underline thinner than a pixel at
						// some sizes and positions.
						g.SmoothingMode = SmoothingMode.AntiAlias;
						g.DrawString(o.Text, f, tb, box, sf);
					}
					break;
				case 11: case 12: case 13: case 16:
					if (o.Pic != null) g.DrawImage(o.Pic, box);
					else g.DrawRectangle(Pens.Gray, box.X, box.Y, box.Width, box.Height);
					break;
				case 1:
					if (line) g.DrawLine(pen, box.Left, box.Top, box.Right, box.Bottom);
					break;
				case 3:
					using (GraphicsPath gp = RoundRect(box, o.Round.X > 0 ? o.Round.X : Math.Min(w, h) / 4, o.Round.Y > 0 ? o.Round.Y : Math.Min(w, h) / 4))
					{
						if (filled) g.FillPath(fill, gp);
						if (line) g.DrawPath(pen, gp);
					}
					break;
				case 4:
					if (filled) g.FillEllipse(fill, box);
					if (line) g.DrawEllipse(pen, box);
					break;
				case 30: case 31: case 32: case 33: case 34: case 35:   // triangle, diamond, pentagon, star, hexagon, octagon
					int n = o.Type == 30 ? 3 : o.Type == 31 ? 4 : o.Type == 32 || o.Type == 33 ? 5 : o.Type == 34 ? 6 : 8;
					PointF[] pts = Polygon(box, n, o.Type == 33);
					if (filled) g.FillPolygon(fill, pts);
					if (line) g.DrawPolygon(pen, pts);
					break;
				default:
					if (filled) g.FillRectangle(fill, box);
					if (line) g.DrawRectangle(pen, box.X, box.Y, box.Width, box.Height);
					break;
			}
		}
		g.Restore(gs);
	}

	static GraphicsPath RoundRect(RectangleF r, float rx, float ry)
	{
		GraphicsPath gp = new GraphicsPath();
		rx = Math.Max(1, Math.Min(rx, r.Width)); ry = Math.Max(1, Math.Min(ry, r.Height));
		gp.AddArc(r.Left, r.Top, rx, ry, 180, 90);
		gp.AddArc(r.Right - rx, r.Top, rx, ry, 270, 90);
		gp.AddArc(r.Right - rx, r.Bottom - ry, rx, ry, 0, 90);
		gp.AddArc(r.Left, r.Bottom - ry, rx, ry, 90, 90);
		gp.CloseFigure();
		return gp;
	}

	/// <summary>A regular polygon (or a star) with its first corner at the top, fitted to the box.</summary>
	static PointF[] Polygon(RectangleF r, int n, bool star)
	{
		int k = star ? n * 2 : n;
		PointF[] pts = new PointF[k];
		for (int i = 0; i < k; i++)
		{
			double ang = -Math.PI / 2 + 2 * Math.PI * i / k, rad = star && i % 2 == 1 ? 0.4 : 1.0;
			pts[i] = new PointF((float)(r.Left + r.Width / 2 * (1 + rad * Math.Cos(ang))), (float)(r.Top + r.Height / 2 * (1 + rad * Math.Sin(ang))));
		}
		if (n == 3) { pts[1].Y = pts[2].Y = r.Bottom; pts[1].X = r.Right; pts[2].X = r.Left; }
		return pts;
	}

	// ---- screen

	/// <summary>Logical to client: client = (logical - PicLeft/Top) * scale + offset, by AutoScale.</summary>
	void View(out float sx, out float sy, out float ox, out float oy)
	{
		Control c = Owner.Target as Control;
		Size cs = c != null ? c.ClientSize : new Size(Pic[2], Pic[3]);
		float fx = cs.Width / (float)Math.Max(Pic[2], 1), fy = cs.Height / (float)Math.Max(Pic[3], 1);
		switch (W->field_60)
		{
			case 1: sx = fx; sy = fy; break;                      // Resize: fills the window
			case 2: sx = sy = Math.Min(fx, fy); break;          // FitToWindow: whole picture, its shape kept
			case 3: sx = sy = 1f; break;                          // Original
			default: sx = sy = Zoom > 0 ? Zoom : 1f; break;       // User: ZoomFactor
		}
		ox = W->field_548 != 0 ? (cs.Width - Pic[2] * sx) / 2 : 0;
		oy = W->field_548 != 0 ? (cs.Height - Pic[3] * sy) / 2 : 0;
	}

	public int Convert(int type, int v)
	{
		float sx, sy, ox, oy;
		View(out sx, out sy, out ox, out oy);
		switch (type)
		{
			case 0: return (int)Math.Round((v - Pic[0]) * sx + ox);
			case 1: return (int)Math.Round((v - Pic[1]) * sy + oy);
			case 2: return (int)Math.Floor((v - ox) / sx) + Pic[0];
			default: return (int)Math.Floor((v - oy) / sy) + Pic[1];
		}
	}

	public void Paint(Graphics g)
	{
		float sx, sy, ox, oy;
		View(out sx, out sy, out ox, out oy);
		g.Clear(Ole(W->field_28));
		GraphicsState gs = g.Save();
		g.TranslateTransform(ox, oy);
		g.ScaleTransform(sx, sy);
		g.TranslateTransform(-Pic[0], -Pic[1]);
		Render(g);
		g.Restore(gs);
		int m = (int)Math.Max(3, MarkerSize * 96 / 72);
		using (Pen dots = new Pen(Color.Black) { DashStyle = DashStyle.Dot })
			foreach (Obj o in Objs)
				if (o.Selected && o.Visible)
				{
					Rectangle r = Rectangle.FromLTRB(Convert(0, o.R.Left), Convert(1, o.R.Top), Convert(0, o.R.Right), Convert(1, o.R.Bottom));
					g.DrawRectangle(dots, r);
					foreach (Point p in new[] { r.Location, new Point(r.Right, r.Top), new Point(r.Left, r.Bottom), new Point(r.Right, r.Bottom) })
						g.FillRectangle(Brushes.Black, p.X - m / 2, p.Y - m / 2, m, m);
				}
	}

	// ---- editing with the mouse (EditMode Select): a click selects the top object under the
	// pointer, not the main picture, and makes it current; dragging moves it and raises Change(Moved).

	public void MouseDown(int x, int y, MouseButtons button)
	{
		if (W->field_68 != 11 || button != MouseButtons.Left) return;
		Point pt = new Point(Convert(2, x), Convert(3, y));
		int tol = Math.Max((int)W->field_56, 0);
		Obj hit = null;
		for (int i = Objs.Count - 1; i >= 0 && hit == null; i--)
		{
			Rectangle r = Objs[i].R;
			r.Inflate(tol, tol);
			if (Objs[i].Visible && !Objs[i].Back && r.Contains(pt)) hit = Objs[i];
		}
		foreach (Obj o in Objs) o.Selected = o == hit;
		Current = hit != null ? hit.Id : 0;
		if (hit != null && (W->field_72 & 0x10) != 0)
		{
			drag = Capture(); dragFrom = pt; dragged = false;
		}
		Invalidate();
	}

	public void MouseMove(int x, int y)
	{
		Obj o = Find(Current);
		if (drag == null || o == null) return;
		Point pt = new Point(Convert(2, x), Convert(3, y));
		int dx = pt.X - dragFrom.X, dy = pt.Y - dragFrom.Y;
		if (dx == 0 && dy == 0) return;
		o.R.Offset(dx, dy); o.Anchor.Offset(dx, dy);
		dragFrom = pt; dragged = true;
		Invalidate();
	}

	public void MouseUp()
	{
		Snap s = drag;
		drag = null;
		if (s == null || !dragged) return;
		Snapshot(s);
		Control c = Owner.Target as Control;
		if (Change != null && c != null && (W->field_76 & 0x40) != 0)
			Change(c, 3);
	}
}
