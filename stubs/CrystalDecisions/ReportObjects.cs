// Stand-in for the Crystal Reports engine and viewer: the report definition. No .rpt file can be
// read here, so a report object is made the first time its name is looked up, and an object
// that is never placed or sized gets a default layout (stacked down the page).
using System;
using System.Collections.Generic;
using System.Drawing;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDefinition
    {
        private readonly ReportObjects reportObjects;
        private readonly Sections sections = new Sections();

        internal ReportDefinition(ReportDocument document)
        {
            reportObjects = new ReportObjects(document);
        }

        public ReportObjects ReportObjects
        {
            get { return reportObjects; }
        }

        public Sections Sections
        {
            get { return sections; }
        }
    }

    /// <summary>The five standard sections (report/page header, details, report/page footer).</summary>
    public class Sections
    {
        private readonly List<Section> items = new List<Section>();

        internal Sections()
        {
            for (int i = 1; i <= 5; i++)
                items.Add(new Section());
        }

        public Section this[int index]
        {
            get { return items[index]; }
        }
    }

    public class Section
    {
        internal Section()
        {
        }
    }

    /// <summary>
    /// The report's objects by name. Looking up an unknown name makes the object: Picture* and
    /// BarCodePix* make a PictureObject, fx* a FieldObject, any other name a TextObject.
    /// </summary>
    public class ReportObjects
    {
        private const int GapTwips = 60;
        private readonly ReportDocument document;
        private readonly List<ReportObject> items = new List<ReportObject>();
        private readonly Dictionary<string, ReportObject> byName =
            new Dictionary<string, ReportObject>(StringComparer.OrdinalIgnoreCase);
        private int nextTop;

        internal ReportObjects(ReportDocument document)
        {
            this.document = document;
        }

        public ReportObject this[string name]
        {
            get
            {
                ReportObject obj;
                if (!byName.TryGetValue(name, out obj))
                {
                    if (name.StartsWith("Picture", StringComparison.OrdinalIgnoreCase) ||
                        name.StartsWith("BarCodePix", StringComparison.OrdinalIgnoreCase))
                        obj = new PictureObject();
                    else if (name.StartsWith("fx", StringComparison.OrdinalIgnoreCase))
                        obj = new FieldObject();
                    else
                        obj = new TextObject();
                    obj.Init(name, this);
                    byName.Add(name, obj);
                    items.Add(obj);
                }
                return obj;
            }
        }

        /// <summary>The objects in the order they were made.</summary>
        internal List<ReportObject> Items
        {
            get { return items; }
        }

        internal ReportDocument Document
        {
            get { return document; }
        }

        /// <summary>Puts an object that was never given a Top below the objects placed so far.</summary>
        internal int NextTop(ReportObject obj)
        {
            int top = nextTop;
            if (obj.Height > 0)
                nextTop += obj.Height + GapTwips;
            return top;
        }
    }

    /// <summary>A report object; positions and sizes are in twips (1/1440 inch).</summary>
    public abstract class ReportObject
    {
        private ReportObjects owner;
        private int? top, left, width, height;

        internal void Init(string name, ReportObjects owner)
        {
            Name = name;
            this.owner = owner;
        }

        public string Name { get; private set; }

        public int Top
        {
            get
            {
                if (!top.HasValue)
                    top = owner.NextTop(this);
                return top.Value;
            }
            set { top = value; }
        }

        public int Left
        {
            get { return left ?? 0; }
            set { left = value; }
        }

        public int Width
        {
            get
            {
                if (!width.HasValue)
                    SetDefaultSize();
                return width.Value;
            }
            set { width = value; }
        }

        public int Height
        {
            get
            {
                if (!height.HasValue)
                    SetDefaultSize();
                return height.Value;
            }
            set { height = value; }
        }

        internal ReportDocument Document
        {
            get { return owner.Document; }
        }

        private void SetDefaultSize()
        {
            Size size = DefaultSize();
            if (!width.HasValue)
                width = size.Width;
            if (!height.HasValue)
                height = size.Height;
        }

        /// <summary>A text or field line 2 inches wide and a quarter inch high.</summary>
        internal virtual Size DefaultSize()
        {
            return new Size(2880, 360);
        }
    }

    /// <summary>A picture whose image file path comes from the data field of the same name.</summary>
    public class PictureObject : ReportObject
    {
        /// <summary>The first image the rows hold, at 15 twips a pixel; 0 when there is none.</summary>
        internal override Size DefaultSize()
        {
            Image image = Document.FirstImage(Name);
            if (image == null)
                return Size.Empty;
            return new Size(image.Width * 15, image.Height * 15);
        }
    }

    /// <summary>Prints the value of the data field of the same name.</summary>
    public class FieldObject : ReportObject
    {
    }

    /// <summary>Prints its own text.</summary>
    public class TextObject : ReportObject
    {
        private string text = "";

        public string Text
        {
            get { return text; }
            set { text = value ?? ""; }
        }
    }
}
