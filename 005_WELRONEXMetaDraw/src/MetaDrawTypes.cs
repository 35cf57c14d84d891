/*
 * Public enumerations, event delegates and an event-sink interface that form the constant
 * vocabulary of the drawing control: object types, edit modes, coordinate, hit-test and search
 * options, styles, export states and change notifications. Every enum is marked Serializable and
 * ComVisible, so its values can be stored by a formatter and passed to COM clients, and several
 * flag enums name EnumFlagsEditor as their design-time editor. Many values are explicit and
 * non-sequential, some names share one value and act as aliases, and several enums reuse the same
 * bit values, such as 0x2 and 0x4 for coordinate kinds and 0x1–0x20 for status bits.
 */
using System;
using System.Diagnostics;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;

namespace WELRONEX.MetaDraw {
	[Serializable, ComVisible(true)]
	[Description("Constants for the text object styles")]
	public enum TextStyle {
		Standard = 0,
		Bounded = 1,
		Multiline = 2,
		Boxed = 3
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Constants determine grid style")]
	public enum GridStyle {
		Dots = 0,
		Solid = 1,
		Dotted = 2,
		Dashed = 3
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Object status flags")]
	[Flags, Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum ObjStatus {
		None = 0,
		/// <summary>
		/// Cursor through Visible have the same values here as the matching names in HitTestFlags
		/// and FindTagsFlags, and Cursor through WebURL plus DblClick match ObjHotSpot.
		/// </summary>
		Cursor = 0x00001,
		HotSpot = 0x00002,
		Click = 0x00004,
		WebURL = 0x00008,
		Selected = 0x00010,
		Visible = 0x00020,
		LabelAngle = 0x00040,
		FixedBorder = 0x00080,
		Resizible = 0x00100,
		DblClick = 0x00400,
		/// <summary>
		/// All is 0x3F, the OR of Cursor through Visible (0x01|0x02|0x04|0x08|0x10|0x20 = 63).
		/// LabelAngle, FixedBorder, Resizible and DblClick lie outside it, so masking a status with
		/// All drops them.
		/// </summary>
		All = 0x3F
	}
	[Serializable, ComVisible(true)]
	[Description("Marker types")]
	public enum MarkerType {
		Selection = 0,
		MultiSelection = 1,
		Points = 2,
		FixedLink = 3,
		AutoLink = 4
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Object move commands")]
	public enum ObjMove {
		Next = 0,
		Prev = 1,
		First = 2,
		Last = 3,
		Parent = 4,
		FirstChild = 5,
		LastChild = 6,
		NextSelected = 7,
		PrevSelected = 8,
		/// <summary>
		/// The value 9 has no name, so FirstSelected is 10 rather than following PrevSelected by
		/// one.
		/// </summary>
		FirstSelected = 10,
		LastSelected = 11,
		OpenContainer = 12,
		MainContainer = 13,
		FirstInCont = 14,
		LastInCont = 15,
		OpenObject = 16
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Object HotSpot flags")]
	[Flags, Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum ObjHotSpot {
		None = 0,
		Cursor = 0x00001,
		HotSpot = 0x00002,
		Click = 0x00004,
		WebURL = 0x00008,
		DblClick = 0x00400,
		/// <summary>
		/// All is 0x40F = DblClick 0x400 | WebURL 0x8 | Click 0x4 | HotSpot 0x2 | Cursor 0x1, so
		/// unlike ObjStatus.All it includes DblClick.
		/// </summary>
		All = 0x40F
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Constants determine scale units for properties")]
	public enum ScaleUnits {
		Pixels = 0,
		Twips = 1,
		Points = 2,
		Inches = 3,
		Millimeters = 4,
		Centimeters = 5
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("MetaDraw objects types")]
	public enum ObjectTypes {
		Container = 0,
		Line = 1,
		Rectangle = 2,
		RoundRect = 3,
		Ellipse = 4,
		Arc = 5,
		Pie = 6,
		Chord = 7,
		Polyline = 8,
		Polygon = 9,
		Text = 10,
		Bitmap = 11,
		Image = 12,
		Picture = 13,
		Bezier = 14,
		PolyPolygon = 15,
		SolidPicture = 16,
		/// <summary>
		/// Values are fixed numbers, not positions. Declaration order does not affect them:
		/// PolyLink 23 precedes DimLine 22, and Triangle 30 comes last. Numbers such as 17, 18, 20
		/// and 24–29 have no name, so casting one of them yields a value that matches no member.
		/// </summary>
		FloodFill = 19,
		Link = 21,
		PolyLink  = 23,
		DimLine = 22,
		Diamond = 31,
		Pentagon = 32,
		Star = 33,
		Hexagon = 34,
		Octagon = 35,
		Triangle = 30,
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Constants determine grid view")]
	public enum GridView {
		None = 0,
		Under = 1,
		Above = 2
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Constants determine scrollbars types")]
	public enum ScrollBarStyle {
		None = 0,
		Auto = 1,
		Always = 2,
		Auto95 = 3,
		Always95 = 4
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Constants determine mouse pointers")]
	public enum MousePointer {
		Default = 0,
		Arrow = 1,
		Cross = 2,
		HBeam = 3,
		Icon = 4,
		Size = 5,
		SizeNESW = 6,
		SizeNS = 7,
		SizeNWSE = 8,
		SizeWE = 9,
		UpArrow = 10,
		/// <summary>
		/// Values are explicit and out of declaration order: Move 16 sits between UpArrow 10 and
		/// HourGlass 11, and Scroll 17 comes last. Each number, not its place in the list, is what
		/// gets stored or passed to COM.
		/// </summary>
		Move = 16,
		HourGlass = 11,
		NoDrop = 12,
		User = 15,
		HotSpot = 18,
		DrawPen = 19,
		EdStart = 20,
		Edit = 31,
		MoveObj = 50,
		MovePoint = 51,
		AddPoint = 52,
		RotateObj = 53,
		ScrollAll = 64,
		LinkSrc = 69,
		LinkDst = 70,
		ZoomIn = 80,
		ZoomOut = 81,
		Scroll = 17
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	public enum EditMode {
		View = 0,
		/// <summary>
		/// Line through Text (1–10), Image 12 and Bezier 14 use the same numbers as the shapes of
		/// the same name in ObjectTypes, and DimLine is 22 in both. LinkLine 23 equals
		/// ObjectTypes.PolyLink.
		/// </summary>
		Line = 1,
		Rectangle = 2,
		RoundRect = 3,
		Ellipse = 4,
		Arc = 5,
		Pie = 6,
		Chord = 7,
		Polyline  = 8,
		Polygon	= 9,
		Text = 10,
		Edit = 11,
		/// <summary>
		/// Edit and Select are both 11, so they compare equal, and Enum.ToString on 11 may return
		/// either name.
		/// </summary>
		Select = 11,
		Image = 12,
		Rotate = 13,
		Bezier = 14,
		DimLine = 22,
		LinkLine = 23,
		Zoom = 24,
		LinkPoly = 25
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Modification flags")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum ModificationFlags {
		/// <summary>
		/// Default is zero, so it means no bit is set. HasFlag(Default) is true for any value, so
		/// test single bits with &amp; instead.
		/// </summary>
		Default = 0x00000000,
		DontUseBorderSize = 0x00000001,
		RealCoords = 0x00000002,
		NoTextClip = 0x00000004,
		GroupCurrent = 0x00000008,
		HitThrough = 0x00000010,
		ResizeSingle = 0x00000020
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Description("Reserved handles for the Current property")]
	public enum ObjHandle {
		Null = 0,
		Container = 1,
		Selected = 2,
		/// <summary>
		/// Current, CurrAttr and Default all equal 4 and are interchangeable. SelAttr is 3 and
		/// MainContainer is 5, so the named handles cover 0–6 plus Valid at 10.
		/// </summary>
		Current = 4,
		CurrAttr = 4,
		SelAttr = 3,
		Default = 4,
		Image = 6,
		MainContainer = 5,
		Valid = 10
	}

	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Change coordinates options")]
	[Flags]
	public enum ChangeCoordsFlags {
		/// <summary>
		/// Logical is 0, so coordinates are logical whenever the Pixels bit (0x4) is clear.
		/// HasFlag(Logical) is true for every value, so check (flags &amp; Pixels) == 0 instead.
		/// </summary>
		Logical			= 0x0000,
		Pixels			= 0x0004,
		DontRemove		= 0x1000,
		Partly			= 0x2000,
		SameOrigin		= 0x4000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Hit Test options")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum HitTestFlags {
		First   = 0x000,
		Visible = 0x020,
		Selected 	= 0x010,
		WebURL		= 0x008,
		Click 		= 0x004,
		HotSpot		= 0x002,
		Current 	= 0x200,
		Next 		= 0x100,
		/// <summary>
		/// Deselect 0x4010 is Select 0x4000 combined with Selected 0x10, so a value holding
		/// Deselect also tests true for both of those bits.
		/// </summary>
		Deselect 	= 0x4010,
		Logical		= 0x1000,
		Cursor 		= 0x001,
		Recurse 	= 0x400,
		Invert		= 0x800,
		Select 		= 0x4000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Find Tags options")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum FindTagsFlags {
		First   = 0x000,
		Visible = 0x020,
		Selected 	= 0x010,
		WebURL		= 0x008,
		Click 		= 0x004,
		HotSpot		= 0x002,
		Current 	= 0x200,
		Next 		= 0x100,
		Deselect 	= 0x4010,
		/// <summary>
		/// This enum has the same layout as HitTestFlags, except that 0x1000 is Exact instead of
		/// Logical and 0x2000 adds MatchCase. A HitTestFlags value cast to this type therefore
		/// turns Logical into Exact.
		/// </summary>
		Exact		= 0x1000,
		MatchCase	= 0x2000,
		Cursor 		= 0x001,
		Recurse 	= 0x400,
		Invert		= 0x800,
		Select 		= 0x4000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Objects In Rect options")]
	[Flags]
	public enum InRectFlags {
		/// <summary>
		/// These coordinate bits carry the same names and values as in CoordType, LinkCoords,
		/// SetParamsFlags and MoveFlags: 0 for logical, 0x2 for local logical and 0x4 for pixels.
		/// </summary>
		Local		= 0x0002,
		Logical		= 0x0000,
		Pixels		= 0x0004,
		Select		= 0x1000,
		/// <summary>
		/// Select 0x1000 and Partly 0x2000 have the same values in OverlappedFlags, and Partly also
		/// matches ChangeCoordsFlags.
		/// </summary>
		Partly		= 0x2000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Coordinates modificators")]
	[Flags]
	public enum CoordType {
		LogicLocal	= 0x0002,
		Logic		= 0x0000,
		/// <summary>
		/// Rotated 0x200 has the same value as LinkCoords.Rotated and sits above the
		/// coordinate-kind bits, so it can be ORed with any of them.
		/// </summary>
		Rotated		= 0x0200,
		Pixels		= 0x0004
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Action types")]
	public enum LinkType {
		Straight	= 0,
		Segmented	= 1
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Action types")]
	public enum Actions {
		/// <summary>
		/// Values 0–16 are consecutive, so each action number is its position in the list.
		/// </summary>
		Group   = 0,
		Ungroup = 1,
		SendBack = 2,
		MoveFront = 3,
		OneDown = 4,
		OneUp = 5,
		FlipHorz = 6,
		FlipVert = 7,
		RotateLeft = 8,
		RotateRight = 9,
		ImageInsert = 10,
		ImageCopy = 11,
		ImagePicture = 12,
		ImageSwap = 13,
		Duplicate = 14,
		// Selects the current object, and makes the current text bold.
		btiSelect = 15,
		Bold = 16
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Link styles")]
	public enum LinkStyle
	{
		None = 0,
		Rectangle = 1,
		Diamond = 2,
		Octagon = 3,
		Ellipse = 4,
		OpenArrow = 5,
		StealthArrow = 6,
		FillArrow = 7,
		PerLine = 8,
		PerArrow = 9,
		Cross = 10
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for horizontal text alignment")]
	public enum TextHAlign
	{
		Left = 0,
		Center = 1,
		Right = 2
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for vertcal text alignment")]
	public enum TextVAlign
	{
		Top = 0,
		Center = 1,
		Bottom = 2,
		Baseline = 3
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for container drawing styles")]
	public enum OpenDrawStyle
	{
		Full = 0,
		Container = 1,
		Hatched = 2
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Client sizes flags")]
	[Flags]
	public enum ClientFlags
	{
		Default = 0,
		Pixels = 2,
		/// <summary>
		/// NoScrollbars 1 and Pixels 2 are separate bits and can be combined as 3, while Default 0
		/// sets neither.
		/// </summary>
		NoScrollbars = 1
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for BackStyle attribute")]
	public enum BackStyle
	{
		Transparent = 0,
		Opaque = 1
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for FillStyle attribute")]
	public enum FillStyle
	{
		Solid = 0,
		Transparent = 1,
		Horizontal = 2,
		Vertical = 3,
		FDiagonal = 4,
		BDiagonal = 5,
		Cross = 6,
		DiagCross = 7,
		Pattern = 8,
		Gradient = 9,
		/// <summary>
		/// Filled is 256, above the style numbers 0–9. The enum is not marked Flags, so a sum such
		/// as Gradient + Filled (265) has no name and prints as the number.
		/// </summary>
		Filled = 256
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for LineStyle attribute")]
	[Flags]
	public enum LineStyle
	{
		Solid = 0,
		Dash = 1,
		Dot = 2,
		DashDot = 3,
		DashDotDot = 4,
		Null = 5, 
		InsideFrame = 6,
		/// <summary>
		/// The patterns 0–6 are plain numbers that share the low bits: DashDot 3 equals Dash | Dot,
		/// and DashDotDot 4 shares no bit with either. fClosed 16, the end caps 256 and 512, and
		/// the corners 0x1000 and 0x2000 are single bits above that range. Because Flags ToString
		/// prefers an exact name, 3 prints as DashDot.
		/// </summary>
		fClosed = 16,
		fEndCapSquare = 256,
		fEndCapFlat = 512,
		fCornerBevel = 0x1000,
		fCornerSquare = 0x2000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants determine scaling mode")]
	public enum AutoScaleMode {
		User = 0,
		Resize = 1,
		FitToWindow = 2,
		Original = 3
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for drawing modes")]
	public enum DrawMode {
		/// <summary>
		/// Default is 0, and the named modes run from 1 to 16 without gaps.
		/// </summary>
		Default = 0,
		Blackness = 1,
		NotMergePen = 2,
		MaskNotPen = 3,
		NotCopyPen = 4,
		MaskPenNot = 5,
		Invert = 6,
		XorPen = 7,
		NotMaskPen = 8,
		MaskPen = 9,
		NotXorPen = 10,
		Nop = 11,
		MergeNotPen = 12,
		CopyPen = 13,
		MergePenNot = 14,
		MergePen = 15,
		Whiteness = 16
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Link style flags")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum LinkFlags
	{
		None = 0,
		Short = 2,
		Filled = 4,
		Inverted = 8
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Link coords modificators")]
	[Flags]
	public enum LinkCoords {
		Logic		= 0x0000,
		LogicLocal	= 0x0002,
		Pixels		= 0x0004,
		Rotated		= 0x0200,
		Offset 		= 0x1000,
		Default 	= 0x2000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants determine a type of picture")]
	public enum PictureType {
		/// <summary>
		/// None is -1, the only negative value. The others are explicit and unordered (Icon 3
		/// precedes Metafile 2, and DXF 13 follows TIFF 21), and 5–9, 11, 12 and 16–19 have no
		/// name.
		/// </summary>
		None = -1,
		Default = 0,
		Bitmap = 1,              // Bitmap, including DIBs
		Icon = 3,                // Icon(ico)
		Metafile = 2,            // format .wmf
		EnhMetafile = 4,         // windows 95 format .emf
		JPEG = 14,               // Jpeg image(.jpg)
		GIF = 15,                // GIF image (.gif)
		PNG = 20,                // PNG image (.png)
		TIFF = 21,               // Tiff image (.tif)
		DXF = 13,                // AutoCAD format DXF
		MetaDraw = 10
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Additional flags for picture manipulating")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum PictureFlags {
		SolidMetafile		= 0x0001,                // Brush's valid
		SolidEnhMetafile		= 0x0002,                // Brush's valid
		/// <summary>
		/// 0x3 is SolidMetafile | SolidEnhMetafile, so it sets both bits at once.
		/// </summary>
		SolidMetafiles		= 0x0003,                // Brush's valid
		HideInvisible		= 0x0100,	// hide invisible text
		InvertDXF			= 0x0080,	// осуществлять инверсию изображения DXF в оглавлении чертежа
		PictureClip			= 0x2000,
		PicBackground		= 0x0010,	// use current brush as background color
		PicFullBack			= 0x0020,	// fill picture FG with current Brush
		StretchBrush		= 0x0040,	// readed picture stretching to sizes of brush
		DXFDefaultLimits		= 0x0200,	// read only default limits because it may be illeeeegal
		DXFVersion14			= 0x0400,
		LargeBrush			= 0x1000,	// readed picture stretching to sizes of brush
		ConvertRotated	= 0x4000	// convert coordinates to rotated in AutoCAD
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants exporting options")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum ExportFlags {					// The parameter can control variable properties
		Default = 0x0000,
		Clipping = 0x0001,	// clipping to visible window size
		ExportRect = 0x0002,	// if set user rect
									// else image visibleclient propperties (logical)
		UseType = 0x0004,	// if set ImageExportType used
		Pixels = 0x0020,	// if clipping rectangle is set, the rectangle will be in pixels
		Transparent = 0x10,	// draw objects without background
		Printing = 0x40,		// the clipping will be considered just as format size or sample paper size
		Bitmap = 0x80,		// if printing show as bitmap
		Visible = 0x100,		// export only visible objects
		Background = 0x200,	// export with background objects for only visible
		/// <summary>
		/// Zoom 0x8 fills the gap between UseType 0x4 and Transparent 0x10. Apart from Default 0,
		/// every member is a distinct single bit, so any of them can be combined.
		/// </summary>
		Zoom = 0x0008
									// you may combine constants for supporting another format properties.
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants used in the ExportState event parameter")]
	public enum ExportState			{
		/// <summary>
		/// Finish is 0 and Start is 1, so a zero-initialized or default ExportState reads as
		/// Finish.
		/// </summary>
		Finish = 0,
		Start = 1,
		Process = 2,
		Skip = 3
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Set params flags")]
	[Flags]
	public enum SetParamsFlags {
		Logical		= 0x0000,
		LocalLogic	= 0x0002,
		Pixels		= 0x0004,
		Add			= 0x0010
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Objects In Rect options")]
	[Flags]
	public enum OverlappedFlags {
		Partly		= 0x2000,
		Border		= 0x0010,
		Select		= 0x1000,
		AllObjects	= 0x4000
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Clipboard Formats")]
	[Flags]
	public enum MoveFlags {
		Logical		= 0x0000,
		LocalLogic	= 0x0002,
		Pixels		= 0x0004,
		Set			= 0x1000,
		/// <summary>
		/// Change 0x3000 is Set 0x1000 | Check 0x2000. Testing (flags &amp; Change) == Change needs
		/// both bits, while a value holding only one of them still overlaps Change.
		/// </summary>
		Change		= 0x3000,
		Check		= 0x2000
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for painting method")]
	public enum RepaintType {
		Normal = 0,
		Buffered = 1
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants used in the OnHotSpot event parameter")]
	public enum HotSpot {
		Enter = 0,
		Leave = 1,
		Over = 2,
		/// <summary>
		/// UserCursor is -1, outside the 0–2 range of Enter, Leave and Over. IEventSink._OnHotSpot
		/// takes the state by ref, so a sink can assign this value back to the caller.
		/// </summary>
		UserCursor = -1
	};
	//------------------------------------------------------------------
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for events mask")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum EventMasks {
		None = 0x0000,
		HitObject = 0x0001,
		OnHotspot = 0x0002,
		/// <summary>
		/// From Select on, each ChangeType value t from 1 to 13 has a matching bit 0x10 &lt;&lt; (t
		/// - 1) here. For example, Moved 3 gives 0x10 &lt;&lt; 2 = 0x40 (ObjectMoved), and Canceled
		/// 13 gives 0x10000 (ObjectCancel). Bits 0x4 and 0x8 have no name.
		/// </summary>
		Select = 0x0010,
		ObjectAdded = 0x0020,
		ObjectMoved = 0x0040,
		ObjectResized = 0x0080,
		ObjectOpen = 0x0100,
		ObjectChanged = 0x0200,
		ObjectDeleted = 0x0400,
		ObjectGrouped = 0x0800,
		ObjectUngrouped = 0x1000,
		ObjectRotated = 0x2000,
		ObjectCompleted = 0x4000,
		ObjectEdited = 0x8000,
		ObjectCancel = 0x10000,
		/// <summary>
		/// All is -1, which sets every bit of the int, so it covers HitObject through ObjectCancel
		/// and any bit not named here.
		/// </summary>
		All = -1
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants used in the Change event parameter")]
	public enum ChangeType {
		None = 0,
		Selection = 1,		// object number = -1
		Added = 2,         	// added new object to container, object number = target
		Moved = 3,				// objects was moved, object number = target
		Resized = 4,			// objects was resized, object number = target
		Open = 5,				// objects was opened for view detail, object number = target
		Changed = 6,			// objects was changed (not a moved,added or resized), object number = target
		Deleted = 7,			// objects was deleted, object number = target (may be)
		Grouped = 8,			// objects was grouped, object number = target
		Ungrouped = 9,			// objects was ungrouped, object number = target
		Rotated = 10,			// objects was rotated (not resized), object number = target
		Completed = 11,		// last editing action was finished
		Edited = 12,			// last end editing operation or deleting			
		Canceled = 13			// last action was canceled					
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Clipboard Formats")]
	public enum PictureSource {
		Picture	= 0x0000,
		PictureImage = 0x0001,	// source is vbPicture.Image
		PictureClip = 0x0002,		// source is vbPicture.ClipBoardFormat
		ByCurrent = 0x0003,		// use current	
		/// <summary>
		/// ByCurrent and CheckClbrFormats are both 3, so they are one value under two names.
		/// </summary>
		CheckClbrFormats = 0x0003,	// check clipboard formats before use
		BackPicture = 0x0004,		// source is layer background image
		FillPattern = 0x0005,		// source is layer fill pattern image
		MouseCursor = 0x0006
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Clipboard Formats")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum ClipboardFormat {
		None = 0,
		MetaDraw = 1,			// id for clipboard metadraw object format
		Bitmap = 2,				// PictureClip.Format = CF_BITMAP
		Metafile = 16,			// PictureClip.Format = CF_METAFILE
		EnhMetafile = 32,		// PictureClip.Format = WMF Enhanced Metafile
		Dib = 4,				// PictureClip.Format = CF_DIB
		Palette = 8,			// PictureClip.Format = CF_PALETTE
		Tiff = 64,				// PictureClip.Format = CF_TIFF
		Clear = 256,				// Clear MetaDraw object clipboard
		/// <summary>
		/// DataFiles 128 is declared after Clear 256. Apart from None, every member is a distinct
		/// single bit, so several formats can be ORed into one mask.
		/// </summary>
		DataFiles = 128,
	};
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Link styles")]
	public enum BackPictureAlignments {
		/// <summary>
		/// The nine placements follow value = 3 * column + row, with Left, Center and Right as
		/// columns 0–2 and Top, Middle and Bottom as rows 0–2; for example, RightMiddle = 3 * 2 + 1
		/// = 7. Stretch 9 and Tile 10 follow them.
		/// </summary>
		LeftTop = 0,
		LeftMiddle = 1,
		LeftBottom = 2,
		CenterTop = 3,
		CenterMiddle = 4,
		CenterBottom = 5,
		RightTop = 6,
		RightMiddle = 7,
		RightBottom = 8,
		Stretch = 9,
		Tile = 10
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Link styles")]
	public enum GradientStyle {
		None = 0,
		LeftToRight = 1,
		TopToBottom = 2,
		CenterHorz = 3,
		CenterVert = 4
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Constants for editing flags")]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum EditFlags {
		/// <summary>
		/// Apart from None and All, each member is one distinct bit from 0x1 to 0x10000, so they
		/// combine freely. All is -1 and sets every bit.
		/// </summary>
		None = 0x00000,
		Select = 0x00001,
		SelShift = 0x00002,
		SelGroup = 0x00004,
		DrawSceleton = 0x00008,
		Move = 0x00010,
		Resize = 0x00020,
		Open = 0x00040,
		KeepRatio = 0x00080,
		KeepObject = 0x00100,
		EditShape = 0x00200,
		DontScroll = 0x00400,
		PolyFreeHand = 0x00800,
		AutoLink = 0x01000,
		FreeLink = 0x02000,
		NoNullLink = 0x04000,
		AutoRoute = 0x08000,
		SelShiftEx = 0x10000,
		All = -1
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Object move commands")]
	public enum LinkIndex {
		Start = 0,
		End = 1,
		Label = 2,
		Both = 3,
		Center = 4
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Object's shadow styles")]
	public enum ObjShadow {
		None = 0,
		Light = 1,
		Normal = 2,
		Solid = 3
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true), Description("Rotation types")]
	public enum RotateType {
		ToLeft = 0,
		ToRight = 1,
		To180 = 2
	}
	//------------------------------------------------------------------
	[Serializable, ComVisible(true)]
	[Flags]
	[Editor(typeof(EnumFlagsEditor), typeof(System.Drawing.Design.UITypeEditor))]
	public enum ScrollType {
		None = 0x0000,
		Right = 0x0001,
		Middle = 0x0002,
		/// <summary>
		/// RightMiddle 0x3 is Right | Middle, so it tests true for both of those bits.
		/// </summary>
		RightMiddle = 0x0003,
		Reverse = 0x0004,
		Left = 0x0008,
		LReverse = 0x0010,
		Wheel = 0x0020,
		WheelZoom = 0x0040
	}
	//------------------------------------------------------------------
	public delegate void ChangeEventHandler(object sender, ChangeEventArgs e);
	/// <summary>
	/// Each delegate takes the sender plus its own argument type, following the standard
	/// event-handler pattern.
	/// </summary>
	public delegate void ExportEventHandler(object sender, ExportEventArgs e);
	public delegate void HitObjectEventHandler(object sender, HitObjectEventArgs e);
	public delegate void HotSpotEventHandler(object sender, HotSpotEventArgs e);
	//------------------------------------------------------------------
	public interface IEventSink {
		void _Scroll();
		void _Change(ChangeType type);
		void _HitObject(int X, int Y);
		void _HitObjectDouble(int X, int Y);
		/// <summary>
		/// The state is passed by reference, so an assignment inside the implementation replaces
		/// the caller's variable, for example with HotSpot.UserCursor (-1).
		/// </summary>
		void _OnHotSpot(int X, int Y, ref HotSpot state);
		/// <summary>
		/// ExportState also arrives by ref. Because Finish is 0, a sink that writes
		/// default(ExportState) sets it to Finish.
		/// </summary>
		void _Export(int Number, ref ExportState state);
	}
}
