// Stand-in for the TBarCode5 barcode ActiveX control, which AxTBARCODE5Lib.AxTBarCode5 wraps.
// The COM control cannot run under Mono, so the wrapper hands its properties and calls to this
// class. SaveImage draws the code with ZXing.Net and writes the image file the program prints.
// Only the members the program uses are here (Main.BarCode.vb:199-305, Main.LabelQtyAndEditing.vb:494-516).
// ZXing.Net has no writer for GS1 DataBar: eBC_RSS14, eBC_RSSLtd, eBC_RSSExp and eBC_RSSExpStacked are drawn
// as GS1-128 (Code 128 with a leading FNC1) instead, like eBC_EAN128, eBC_EAN14 and eBC_SSCC18.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using TBARCODE5Lib;
using ZXing;
using ZXing.Common;

namespace TBarCode
{
    public class TBarCode5
    {
        public tag_BarCType BarCode = tag_BarCType.eBC_3OF9;

        /// <summary>Quarter turns counted anticlockwise: deg270 turns the code to the right.</summary>
        public tag_Degree Orientation = tag_Degree.deg0;

        public bool PrintDataText = true;

        public string Text = "";

        /// <summary>Receives BeforeDraw; set by the wrapper.</summary>
        public _ITBarCodeEvents Events;

        /// <summary>Width in modules of the last code SaveImage drew; 0 before the first.</summary>
        public int CountModules { get; private set; }

        /// <summary>
        /// Draws Text as BarCode and writes it to fileName. xSize and ySize are pixels (a width of 0
        /// or less gives the code's natural width, one pixel a module; ZXing widens a size too small
        /// for the code), xRes and yRes the resolution in dpi stored in the file. Throws when the data
        /// cannot be encoded in the chosen symbology.
        /// </summary>
        public void SaveImage(string fileName, tag_ImageType imageType, int xSize, int ySize, int xRes, int yRes)
        {
            ImageFormat fileFormat = imageType == tag_ImageType.eIMJpg ? ImageFormat.Jpeg
                : imageType == tag_ImageType.eIMBmp ? ImageFormat.Bmp
                : imageType == tag_ImageType.eIMPng ? ImageFormat.Png : null;
            if (fileFormat == null)
                throw new NotSupportedException("Image type " + imageType + " is not supported.");

            string contents = Text ?? "";
            BarcodeFormat format;
            switch (BarCode)
            {
                case tag_BarCType.eBC_3OF9:
                case tag_BarCType.eBC_LOGMARS:
                    format = BarcodeFormat.CODE_39; break;
                case tag_BarCType.eBC_Code128:
                case tag_BarCType.eBC_Code128A:
                case tag_BarCType.eBC_Code128B:
                case tag_BarCType.eBC_Code128C:
                    format = BarcodeFormat.CODE_128; break;
                case tag_BarCType.eBC_EAN128:
                case tag_BarCType.eBC_EAN14:
                case tag_BarCType.eBC_SSCC18:
                case tag_BarCType.eBC_RSS14:
                case tag_BarCType.eBC_RSSLtd:
                case tag_BarCType.eBC_RSSExp:
                case tag_BarCType.eBC_RSSExpStacked:
                    format = BarcodeFormat.CODE_128; contents = "\u00f1" + contents; break;
                case tag_BarCType.eBC_UPCA: format = BarcodeFormat.UPC_A; break;
                case tag_BarCType.eBC_UPCE: format = BarcodeFormat.UPC_E; break;
                case tag_BarCType.eBC_EAN13: format = BarcodeFormat.EAN_13; break;
                case tag_BarCType.eBC_DataMatrix: format = BarcodeFormat.DATA_MATRIX; break;
                case tag_BarCType.eBC_PDF417Trunc: format = BarcodeFormat.PDF_417; break;
                case tag_BarCType.eBC_CodaBar2: format = BarcodeFormat.CODABAR; break;
                default: throw new NotSupportedException("Barcode type " + BarCode + " is not supported.");
            }
            bool compact = BarCode == tag_BarCType.eBC_PDF417Trunc;

            // Without a margin and at the smallest size the matrix is one pixel a module.
            var hints = new Dictionary<EncodeHintType, object> { { EncodeHintType.MARGIN, 0 } };
            if (compact) hints[EncodeHintType.PDF417_COMPACT] = true;
            int modules = new MultiFormatWriter().encode(contents, format, 1, 1, hints).Width;

            if (Events != null) Events.BeforeDraw();
            var options = new EncodingOptions { Width = Math.Max(xSize, 0), Height = Math.Max(ySize, 0), PureBarcode = !PrintDataText };
            if (compact) options.Hints[EncodeHintType.PDF417_COMPACT] = true;
            using (Bitmap drawn = new BarcodeWriter { Format = format, Options = options }.Write(contents))
            using (Bitmap image = new Bitmap(drawn))
            {
                // RotateFlip only on the copy: on ZXing's own bitmap it crashes libgdiplus.
                if (Orientation == tag_Degree.deg90) image.RotateFlip(RotateFlipType.Rotate270FlipNone);
                else if (Orientation == tag_Degree.deg180) image.RotateFlip(RotateFlipType.Rotate180FlipNone);
                else if (Orientation == tag_Degree.deg270) image.RotateFlip(RotateFlipType.Rotate90FlipNone);
                if (xRes > 0 && yRes > 0) image.SetResolution(xRes, yRes);

                var buffer = new MemoryStream();
                image.Save(buffer, fileFormat);
                byte[] bytes = buffer.ToArray();
                // libgdiplus writes a JFIF density of 1:1 whatever the resolution; put the dpi there.
                if (imageType == tag_ImageType.eIMJpg && xRes > 0 && yRes > 0 && bytes.Length > 17 && bytes[6] == 'J' && bytes[7] == 'F' && bytes[8] == 'I' && bytes[9] == 'F')
                {
                    bytes[13] = 1;
                    bytes[14] = (byte)(xRes >> 8); bytes[15] = (byte)xRes;
                    bytes[16] = (byte)(yRes >> 8); bytes[17] = (byte)yRes;
                }

                string path = WindowsPath.Find(Path.GetFullPath(fileName.Replace('\\', '/')));
                Directory.CreateDirectory(Path.GetDirectoryName(path));
                using (var stream = new FileStream(path, FileMode.Create))
                    stream.Write(bytes, 0, bytes.Length);
            }
            CountModules = modules;
        }
    }
}
