' Declares the shared state of the main form: two OLE DB connections, color channel values, field
' and pattern lookup tables, default file paths, ShowMe step flags, and verification, translation
' and idle-timeout fields. Most fields are Public, so other parts of the program read and write
' them directly on the form instance rather than through methods. The constructor only builds the
' designer controls. Dispose releases the designer component container and then hands cleanup to
' the base form.
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents btnTBfX As System.Windows.Forms.Button
    Friend WithEvents TimeOut As System.Windows.Forms.Timer

    ''' <summary>
    ''' Both connections are created unopened and without a connection string, so each must be
    ''' configured and opened before any command uses it.
    ''' </summary>
    Public conn As New OleDbConnection
    Public connNDC_FDA As New OleDbConnection
    ''' <summary>
    ''' The color channels are stored as Int16, so they must hold values from 0 to 255 before being
    ''' passed to Color.FromArgb, which throws for anything outside that range.
    ''' </summary>
    Public lightRed As Int16
    Public lightGreen As Int16
    Public lightBlue As Int16
    Public darkRed As Int16
    Public darkGreen As Int16
    Public darkBlue As Int16

    ''' <summary>
    ''' A Dictionary throws on Add with a duplicate key and matches string keys case-sensitively by
    ''' default, so code filling this map must check ContainsKey or assign through the indexer.
    ''' </summary>
    Dim dicFieldList As New Dictionary(Of String, Integer)
    Dim FieldList As New List(Of String)
    Public lstFields As New List(Of FieldDef)
    Public dicPatternList As New Dictionary(Of String, Integer)
    Dim strSelectedLabel As String
    Public strSelectedPattern As String
    Dim PatternIDCurrent As Integer
    Dim lstLabel As New List(Of LabelDef)
    Public intSelectedPatternID As Int16
    Public intSelectedLabel As Int16
    Public intShowMeStep As Int16
    Private intShowMeID As Int16
    Private ctlShowMe As Windows.Forms.Control
    Private clrShowMe As Drawing.Color
    Private points As Point()
    Public strName As String
    Public intQtyPerPage As Int16
    Public intFormularyItem As Integer
    Public strMedication As String

    Public strLine2 As String
    Public strLine3 As String
    Public strLine4 As String
    Public strLine5 As String
    Public strLine6 As String

    Public blnSort As Boolean
    Public blnFormulary As Boolean
    Public strMode As String
    Dim blnNoChange As Boolean 'when i'm in a row selection, this delays my SelectedIndexChanged from firing
    Public strCurrentUserID As String
    Public blnPromptSavePattern As Boolean
    Public strDateFormat As String
    Public strTimeFormat As String
    Public strDateCalc As String
    Public intDays As Int16
    Public intMonths As Int16
    Public intYears As Int16
    Public intRND As Int16
    Public strFilter As String


    'paths
    Public strDBLocal As String = "MILT30.mdb"
    ''' <summary>
    ''' The local and network database names start out identical, as do their folders, so until
    ''' something overrides them both resolve to the same file.
    ''' </summary>
    Public strDBNet As String = "MILT30.mdb"
    ''' <summary>
    ''' The folder defaults end in a backslash, so a full path can be built by plain concatenation,
    ''' for example strPathLocal &amp; strDBLocal.
    ''' </summary>
    Public strPathLocal As String = "C:\Program Files\MILT30\"
    Public strPathNet As String = "C:\Program Files\MILT30\"
    Public strNDCFile As String = "MDNDC.mdb"
    Public strEXEPath As String = "C:\Program Files\MILT30\"
    Public strLicense As String = "C:\Program Files\MILT30\"
    Public strBackupPath As String = "C:\Program Files\MILT30\"
    Public strBackupSchedulePath As String = "C:\Program Files\MILT30\"
    Public intBackupScheduleDays As Int16 = 0
    Public intBackupScheduleKeep As Int16 = 4 'keep 4 copies of the backup schedule folder
    Public intPrintPattern As Integer
    Public strUserAuthority As String


    'mouse location for line tool
    Public curX As Int16
    Public curY As Int16
    Public intMulti As Int16


    'begin verification variables
    Public strApprovedBy As String
    Public dteApprovedOn As String
    Public blnVerify As Boolean
    Public strVerifyOperation As String

    Public intNodeToSelect As Int16

    'ShowMe Variables
    Public blnStepCreate As Boolean
    Public blnStepPreCheck As Boolean
    Public blnStepPrint As Boolean
    Public blnStepPostCheck As Boolean
    Public blnStepReport As Boolean
    Public intImageWidth As Int16
    Public intImageHeight As Int16
    Public blnCloseMILT As Boolean
    Public xShowMe As Int16
    Public yShowMe As Int16
    ''' <summary>
    ''' Booleans already default to False, so this initializer only makes the starting state
    ''' explicit.
    ''' </summary>
    Public blnShowMeActive As Boolean = False
    Public intShowMeMaxStep As Int16
    Public intShowMeSelectedIndex As Int16


    Public blnIntroduction As Boolean = False

    Public blnViewErrors As Boolean = False

    'language translation variables
    Public dicTranslation As New Dictionary(Of String, String)
    Public strLanguage As String

    'notify next button if it is fX LID or fX DOD active
    Public blnfxLIDon As Boolean 'if fxLID is on, this is true
    Public blnfxDODon As Boolean 'if DOD is on, this is true

    Public strRNDnumber As String

    Public blnCheckMFGDate As Boolean

    Public blnPrintBarCode As Boolean

    'time out variables
    Public lngTimeOut As Long = 0
    Public strPW As String
    Public blnLogout As Boolean = False


    Public blnBarCodeExists As Boolean = False
    Private blnResizeBarCode As Boolean = False

    ''' <summary>
    ''' Field initializers such as the New collections run before this body, but the designer
    ''' controls, including Button14, btnTBfX and the TimeOut timer, exist only after
    ''' InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True,
            ' and the Nothing check covers a form whose designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
