namespace TBARCODE5Lib
{
    /// <summary>
    /// The barcode symbologies the program selects (Main.BarCode.vb:212-259). The numbers are plain
    /// sequential values, not the component's own codes; callers use the names only.
    /// </summary>
    public enum tag_BarCType
    {
        eBC_3OF9 = 0,
        eBC_LOGMARS = 1,
        eBC_Code128 = 2,
        eBC_Code128A = 3,
        eBC_Code128B = 4,
        eBC_Code128C = 5,
        eBC_EAN128 = 6,
        eBC_EAN14 = 7,
        eBC_SSCC18 = 8,
        eBC_UPCA = 9,
        eBC_UPCE = 10,
        eBC_EAN13 = 11,
        eBC_RSS14 = 12,
        eBC_RSSExp = 13,
        eBC_RSSExpStacked = 14,
        eBC_DataMatrix = 15,
        eBC_PDF417Trunc = 16,
        eBC_CodaBar2 = 17,
        eBC_RSSLtd = 18,
    }

    /// <summary>
    /// The component's event interface, implemented by AxTBarCode5EventMulticaster
    /// (AxTBARCODE5Lib_Ref.cs); each call is forwarded to the wrapper as a .NET event.
    /// </summary>
    public interface _ITBarCodeEvents
    {
        void Click();
        void DblClick();
        void MouseDown(short nButton, short nShift, int x, int y);
        void MouseMove(short nButton, short nShift, int x, int y);
        void MouseUp(short nButton, short nShift, int x, int y);
        void BeforeDraw();
    }
}
