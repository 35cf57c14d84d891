// Types that MetaDraw2.cs and MetaDrawTypes.cs name but that were not in the repository: the
// serialization marker, the picture wrapper, the designer's editors and converter, the licence
// provider, the event arguments and the window message numbers.
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Globalization;

namespace WELRONEX.MetaDraw
{
	/// <summary>Marks the properties that SaveProperties and LoadProperties write and read.</summary>
	[AttributeUsage(AttributeTargets.Property)]
	public sealed class MDSerializableAttribute : Attribute
	{
	}

	/// <summary>A picture held by the engine: the main picture (an object) or the insert picture (a handle).</summary>
	[Serializable]
	public sealed class MDPicture
	{
		private PictureType m_Type;

		internal unsafe MDPicture(TMObject* pObject)
		{
			m_Type = pObject != null ? PictureType.Bitmap : PictureType.None;
		}

		internal MDPicture(uint hImage)
		{
			m_Type = hImage != 0 ? PictureType.Bitmap : PictureType.None;
		}

		public PictureType Type
		{
			get { return m_Type; }
		}
	}

	/// <summary>The designer's editor for the flag enums.</summary>
	public class EnumFlagsEditor : UITypeEditor
	{
	}

	/// <summary>The designer's "..." button on About: the value goes back unchanged and setting it
	/// opens the about box.</summary>
	public class AboutPropEditor : UITypeEditor
	{
		public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
		{
			return UITypeEditorEditStyle.Modal;
		}

		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value)
		{
			return value;
		}
	}

	/// <summary>Shows About in the property grid as "(About)".</summary>
	public class AboutPropConverter : TypeConverter
	{
		public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType)
		{
			if (destinationType == typeof(string))
				return "(About)";
			return base.ConvertTo(context, culture, value, destinationType);
		}
	}

	/// <summary>The provider named by MetaDraw's [LicenseProvider]. No licence data is at hand, so
	/// it grants none; nothing in the control asks for one (no LicenseManager.Validate).</summary>
	public class MetaDrawLicenseProvider : LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			return null;
		}
	}

	public class ChangeEventArgs : EventArgs
	{
		private ChangeType m_Type;

		public ChangeEventArgs(ChangeType type)
		{
			m_Type = type;
		}

		public ChangeType Type
		{
			get { return m_Type; }
		}
	}

	public class HitObjectEventArgs : EventArgs
	{
		private int m_X, m_Y;

		public HitObjectEventArgs(int x, int y)
		{
			m_X = x;
			m_Y = y;
		}

		public int X { get { return m_X; } }
		public int Y { get { return m_Y; } }
	}

	public class HotSpotEventArgs : EventArgs
	{
		private int m_X, m_Y;

		public HotSpotEventArgs(int x, int y, HotSpot state)
		{
			m_X = x;
			m_Y = y;
			State = state;
		}

		public int X { get { return m_X; } }
		public int Y { get { return m_Y; } }
		public HotSpot State { get; set; }
	}

	public class ExportEventArgs : EventArgs
	{
		private int m_Number;

		public ExportEventArgs(int number, ExportState state)
		{
			m_Number = number;
			State = state;
		}

		public int Number { get { return m_Number; } }
		public ExportState State { get; set; }
	}

	internal enum Win32Message
	{
		WM_KEYDOWN = 0x100,
		WM_KEYUP = 0x101
	}
}
