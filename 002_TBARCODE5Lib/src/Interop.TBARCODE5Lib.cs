/*
 * Declares integer-backed enumerations for barcode options: check-digit methods, rotation, drawing
 * status, image formats, text encodings, measuring units, quiet-zone units, text alignment and
 * license kinds. Each member sets its number explicitly, so the integer a value carries is fixed
 * here, and renumbering a member changes what that integer means.
 */
namespace TBARCODE5Lib
{
    public enum tag_CDMethod
    {
        eCDNone = 0,
        eCDStandard = 1,
        eCDMod10 = 2,
        eCDMod43 = 3,
        eCD2Mod47 = 4,
        eCDDPLeit = 5,
        eCDDPIdent = 6,
        eCD1Code11 = 7,
        eCD2Code11 = 8,
        eCDPostnet = 9,
        eCDMSI1 = 10,
        eCDMSI2 = 11,
        eCDPlessey = 12,
        eCDEAN8 = 13,
        eCDEAN13 = 14,
        eCDUPCA = 15,
        eCDUPCE = 16,
        eCDEAN128 = 17,
        eCDCode128 = 18,
        eCDRM4SCC = 19,
        eCDPZN = 20,
        eCDMod11W7 = 21,
        eCDEAN14 = 22,
        eCDMod10Kor = 23,
        eCDMod10Pla = 24,
    }

    /// <summary>
    /// Values count quarter turns, not degrees: deg90 is 1 and deg270 is 3.
    /// </summary>
    public enum tag_Degree
    {
        deg0 = 0,
        deg90 = 1,
        deg180 = 2,
        deg270 = 3,
    }

    public enum tag_DrawStatus
    {
        eDST_Ok = 0,
        eDST_Cancel = 1,
        eDST_Retry = 2,
    }

    public enum tag_ImageType
    {
        eIMBmp = 0,
        eIMEmf = 1,
        eIMEps = 2,
        eIMGif = 3,
        eIMJpg = 4,
        eIMPcx = 5,
        eIMPng = 6,
        eIMTif = 7,
        eIMPsVector = 8,
    }

    public enum tag_Interpretation
    {
        eInt_Default = 0,
        eInt_ANSI = 1,
        eInt_ByteStream = 2,
        eInt_BYTE_HILO = 3,
        eInt_Korean = 4,
        eInt_Japanese_Shift_JIS = 5,
        eInt_Simplified_Chinese = 6,
        eInt_Trad_Chinese_Big5 = 7,
    }

    public enum tag_MUnit
    {
        eMUDefault = 0,
        eMUPixel = 1,
        eMUMM = 2,
    }

    /// <summary>
    /// Numbers differ from tag_MUnit for the same unit (pixel is 4 here, 1 there), so casting
    /// between the two enums changes the unit.
    /// </summary>
    public enum tag_QZMUnit
    {
        eQZMUNone = 0,
        eQZMUModules = 1,
        eQZMUMM = 2,
        eQZMUMils = 3,
        eQZMUPixel = 4,
    }

    public enum tag_TextOrient
    {
        eTextLeft = 0,
        eTextRight = 1,
        eTextCenter = 2,
    }

    /// <summary>
    /// Numbering starts at 1, so default(tag_licKind), which is 0, matches no member.
    /// </summary>
    public enum tag_licKind
    {
        eLicKindSingle = 1,
        eLicKindSite = 2,
        eLicKindDeveloper = 3,
    }

    public enum tag_licProduct
    {
        eLicInvalid = -1,
        eLicProd1D = 15,
        eLicProd2D = 16,
    }
}
