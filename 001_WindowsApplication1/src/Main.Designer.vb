Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.pbxLogo = New System.Windows.Forms.PictureBox
        Me.tlpBanner = New System.Windows.Forms.TableLayoutPanel
        Me.chkMultiSelect = New System.Windows.Forms.CheckBox
        Me.lblShowMeText = New System.Windows.Forms.Label
        Me.pbxShowMe = New System.Windows.Forms.PictureBox
        Me.lblShowMeTitle = New System.Windows.Forms.Label
        Me.btnShowMeBack = New System.Windows.Forms.Button
        Me.btnShowMeNext = New System.Windows.Forms.Button
        Me.btnShowMeCancel = New System.Windows.Forms.Button
        Me.tBarTest = New AxTBARCODE5Lib.AxTBarCode5
        Me.MetaDraw2 = New WELRONEX.MetaDraw.MetaDraw
        Me.tlpWorkArea = New System.Windows.Forms.TableLayoutPanel
        Me.tlpWork = New System.Windows.Forms.TableLayoutPanel
        Me.tlpWorkMiddle = New System.Windows.Forms.TableLayoutPanel
        Me.dtpMfgExp = New System.Windows.Forms.DateTimePicker
        Me.dtpExpDate = New System.Windows.Forms.DateTimePicker
        Me.dtpExpTime = New System.Windows.Forms.DateTimePicker
        Me.Lock14 = New System.Windows.Forms.PictureBox
        Me.Lock15 = New System.Windows.Forms.PictureBox
        Me.Lock13 = New System.Windows.Forms.PictureBox
        Me.Lock12 = New System.Windows.Forms.PictureBox
        Me.Lock11 = New System.Windows.Forms.PictureBox
        Me.Lock10 = New System.Windows.Forms.PictureBox
        Me.Lock9 = New System.Windows.Forms.PictureBox
        Me.Lock8 = New System.Windows.Forms.PictureBox
        Me.Lock7 = New System.Windows.Forms.PictureBox
        Me.Lock6 = New System.Windows.Forms.PictureBox
        Me.Lock5 = New System.Windows.Forms.PictureBox
        Me.Lock4 = New System.Windows.Forms.PictureBox
        Me.Lock3 = New System.Windows.Forms.PictureBox
        Me.Lock2 = New System.Windows.Forms.PictureBox
        Me.Lock1 = New System.Windows.Forms.PictureBox
        Me.btnLabel15 = New System.Windows.Forms.Button
        Me.btnLabel14 = New System.Windows.Forms.Button
        Me.btnLabel13 = New System.Windows.Forms.Button
        Me.btnLabel12 = New System.Windows.Forms.Button
        Me.btnLabel11 = New System.Windows.Forms.Button
        Me.btnLabel10 = New System.Windows.Forms.Button
        Me.btnLabel9 = New System.Windows.Forms.Button
        Me.btnLabel8 = New System.Windows.Forms.Button
        Me.btnLabel7 = New System.Windows.Forms.Button
        Me.btnLabel6 = New System.Windows.Forms.Button
        Me.btnLabel5 = New System.Windows.Forms.Button
        Me.btnLabel4 = New System.Windows.Forms.Button
        Me.btnLabel3 = New System.Windows.Forms.Button
        Me.btnLabel2 = New System.Windows.Forms.Button
        Me.btnLabel1 = New System.Windows.Forms.Button
        Me.lblMiddle = New System.Windows.Forms.Label
        Me.txtLine1 = New System.Windows.Forms.TextBox
        Me.txtLine2 = New System.Windows.Forms.TextBox
        Me.txtLine3 = New System.Windows.Forms.TextBox
        Me.txtLine4 = New System.Windows.Forms.TextBox
        Me.txtLine5 = New System.Windows.Forms.TextBox
        Me.txtLine6 = New System.Windows.Forms.TextBox
        Me.txtLine9 = New System.Windows.Forms.TextBox
        Me.txtLine10 = New System.Windows.Forms.TextBox
        Me.txtLine11 = New System.Windows.Forms.TextBox
        Me.txtLine12 = New System.Windows.Forms.TextBox
        Me.txtLine13 = New System.Windows.Forms.TextBox
        Me.cboLine15 = New System.Windows.Forms.ComboBox
        Me.txtLine18 = New System.Windows.Forms.TextBox
        Me.txtLine19 = New System.Windows.Forms.TextBox
        Me.Lock18 = New System.Windows.Forms.PictureBox
        Me.Lock19 = New System.Windows.Forms.PictureBox
        Me.btnLabel18 = New System.Windows.Forms.Button
        Me.btnLabel19 = New System.Windows.Forms.Button
        Me.tlpWorkRight = New System.Windows.Forms.TableLayoutPanel
        Me.lblRight = New System.Windows.Forms.Label
        Me.tlpWorkRightTop = New System.Windows.Forms.TableLayoutPanel
        Me.tlpTools4 = New System.Windows.Forms.TableLayoutPanel
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.btnTBsendback = New System.Windows.Forms.Button
        Me.btnTBbringforward = New System.Windows.Forms.Button
        Me.btnTBleft = New System.Windows.Forms.Button
        Me.btnTBcenter = New System.Windows.Forms.Button
        Me.btnTBRotate = New System.Windows.Forms.Button
        Me.btnTBright = New System.Windows.Forms.Button
        Me.btnTBcolor = New System.Windows.Forms.Button
        Me.btnTBlineColor = New System.Windows.Forms.Button
        Me.btnTBfillColor = New System.Windows.Forms.Button
        Me.tlpTools2 = New System.Windows.Forms.TableLayoutPanel
        Me.cboTBfont = New System.Windows.Forms.ComboBox
        Me.cboTBsize = New System.Windows.Forms.ComboBox
        Me.btnTBbold = New System.Windows.Forms.Button
        Me.btnTBitalic = New System.Windows.Forms.Button
        Me.btnTBunderline = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.tlpTools3 = New System.Windows.Forms.TableLayoutPanel
        Me.cboTBpattern = New System.Windows.Forms.ComboBox
        Me.cboTBLabel = New System.Windows.Forms.ComboBox
        Me.tlpTools1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnTBfX = New System.Windows.Forms.Button
        Me.btnTBdelete = New System.Windows.Forms.Button
        Me.btnTBtext = New System.Windows.Forms.Button
        Me.btnTBsave = New System.Windows.Forms.Button
        Me.cboTBzoom = New System.Windows.Forms.ComboBox
        Me.btnTBimage = New System.Windows.Forms.Button
        Me.btnTBbarcode = New System.Windows.Forms.Button
        Me.btnTBbox = New System.Windows.Forms.Button
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.MetaDraw1 = New WELRONEX.MetaDraw.MetaDraw
        Me.tlpWorkLeft = New System.Windows.Forms.TableLayoutPanel
        Me.tlpTools8 = New System.Windows.Forms.TableLayoutPanel
        Me.btnTBmulti = New System.Windows.Forms.Button
        Me.btnTBexpand = New System.Windows.Forms.Button
        Me.tlpTools7 = New System.Windows.Forms.TableLayoutPanel
        Me.cboSort3 = New System.Windows.Forms.ComboBox
        Me.cboSort2 = New System.Windows.Forms.ComboBox
        Me.cboSort1 = New System.Windows.Forms.ComboBox
        Me.lblLeft = New System.Windows.Forms.Label
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.tlpTabs = New System.Windows.Forms.TableLayoutPanel
        Me.btnTab1 = New System.Windows.Forms.Button
        Me.btnTab5 = New System.Windows.Forms.Button
        Me.btnTab4 = New System.Windows.Forms.Button
        Me.btnTab3 = New System.Windows.Forms.Button
        Me.btnTab2 = New System.Windows.Forms.Button
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.lblAd = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TimeOut = New System.Windows.Forms.Timer(Me.components)
        Me.tlpMain.SuspendLayout()
        CType(Me.pbxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpBanner.SuspendLayout()
        CType(Me.pbxShowMe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tBarTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MetaDraw2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpWorkArea.SuspendLayout()
        Me.tlpWork.SuspendLayout()
        Me.tlpWorkMiddle.SuspendLayout()
        CType(Me.Lock14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lock19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpWorkRight.SuspendLayout()
        Me.tlpWorkRightTop.SuspendLayout()
        Me.tlpTools4.SuspendLayout()
        Me.tlpTools2.SuspendLayout()
        Me.tlpTools3.SuspendLayout()
        Me.tlpTools1.SuspendLayout()
        CType(Me.MetaDraw1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpWorkLeft.SuspendLayout()
        Me.tlpTools8.SuspendLayout()
        Me.tlpTools7.SuspendLayout()
        Me.tlpTabs.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpMain.AutoSize = True
        Me.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.pbxLogo, 0, 0)
        Me.tlpMain.Controls.Add(Me.tlpBanner, 1, 0)
        Me.tlpMain.Controls.Add(Me.tlpWorkArea, 1, 1)
        Me.tlpMain.Controls.Add(Me.tlpButtons, 0, 1)
        Me.tlpMain.Location = New System.Drawing.Point(12, 12)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(988, 640)
        Me.tlpMain.TabIndex = 0
        Me.tlpMain.Visible = False
        '
        'pbxLogo
        '
        Me.pbxLogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxLogo.BackgroundImage = My.Resources.Resources.Ball_Black
        Me.pbxLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbxLogo.Location = New System.Drawing.Point(0, 0)
        Me.pbxLogo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbxLogo.Name = "pbxLogo"
        Me.pbxLogo.Size = New System.Drawing.Size(150, 150)
        Me.pbxLogo.TabIndex = 2
        Me.pbxLogo.TabStop = False
        '
        'tlpBanner
        '
        Me.tlpBanner.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpBanner.ColumnCount = 5
        Me.tlpBanner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpBanner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpBanner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpBanner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpBanner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBanner.Controls.Add(Me.chkMultiSelect, 0, 4)
        Me.tlpBanner.Controls.Add(Me.lblShowMeText, 1, 1)
        Me.tlpBanner.Controls.Add(Me.pbxShowMe, 0, 1)
        Me.tlpBanner.Controls.Add(Me.lblShowMeTitle, 0, 0)
        Me.tlpBanner.Controls.Add(Me.btnShowMeBack, 0, 3)
        Me.tlpBanner.Controls.Add(Me.btnShowMeNext, 1, 3)
        Me.tlpBanner.Controls.Add(Me.btnShowMeCancel, 2, 3)
        Me.tlpBanner.Controls.Add(Me.tBarTest, 3, 3)
        Me.tlpBanner.Controls.Add(Me.MetaDraw2, 1, 4)
        Me.tlpBanner.Location = New System.Drawing.Point(153, 3)
        Me.tlpBanner.Name = "tlpBanner"
        Me.tlpBanner.RowCount = 5
        Me.tlpBanner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpBanner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpBanner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpBanner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpBanner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpBanner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpBanner.Size = New System.Drawing.Size(832, 144)
        Me.tlpBanner.TabIndex = 3
        '
        'chkMultiSelect
        '
        Me.chkMultiSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMultiSelect.AutoSize = True
        Me.chkMultiSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultiSelect.Location = New System.Drawing.Point(1, 112)
        Me.chkMultiSelect.Margin = New System.Windows.Forms.Padding(1)
        Me.chkMultiSelect.Name = "chkMultiSelect"
        Me.chkMultiSelect.Size = New System.Drawing.Size(98, 20)
        Me.chkMultiSelect.TabIndex = 14
        Me.chkMultiSelect.TabStop = False
        Me.chkMultiSelect.Text = "Multi-Select"
        Me.chkMultiSelect.UseVisualStyleBackColor = True
        Me.chkMultiSelect.Visible = False
        '
        'lblShowMeText
        '
        Me.lblShowMeText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowMeText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpBanner.SetColumnSpan(Me.lblShowMeText, 4)
        Me.lblShowMeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowMeText.Location = New System.Drawing.Point(100, 25)
        Me.lblShowMeText.Margin = New System.Windows.Forms.Padding(0)
        Me.lblShowMeText.Name = "lblShowMeText"
        Me.lblShowMeText.Padding = New System.Windows.Forms.Padding(2)
        Me.tlpBanner.SetRowSpan(Me.lblShowMeText, 2)
        Me.lblShowMeText.Size = New System.Drawing.Size(732, 50)
        Me.lblShowMeText.TabIndex = 4
        Me.lblShowMeText.Text = "Step 1 - Press the < CLEAR > button to clear all of the fields."
        Me.lblShowMeText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblShowMeText.Visible = False
        '
        'pbxShowMe
        '
        Me.pbxShowMe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxShowMe.BackgroundImage = My.Resources.Resources.Tech_Support
        Me.pbxShowMe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbxShowMe.Location = New System.Drawing.Point(0, 25)
        Me.pbxShowMe.Margin = New System.Windows.Forms.Padding(0)
        Me.pbxShowMe.Name = "pbxShowMe"
        Me.tlpBanner.SetRowSpan(Me.pbxShowMe, 2)
        Me.pbxShowMe.Size = New System.Drawing.Size(100, 50)
        Me.pbxShowMe.TabIndex = 0
        Me.pbxShowMe.TabStop = False
        Me.pbxShowMe.Visible = False
        '
        'lblShowMeTitle
        '
        Me.lblShowMeTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowMeTitle.AutoSize = True
        Me.lblShowMeTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpBanner.SetColumnSpan(Me.lblShowMeTitle, 5)
        Me.lblShowMeTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowMeTitle.ForeColor = System.Drawing.Color.White
        Me.lblShowMeTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblShowMeTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.lblShowMeTitle.Name = "lblShowMeTitle"
        Me.lblShowMeTitle.Padding = New System.Windows.Forms.Padding(2)
        Me.lblShowMeTitle.Size = New System.Drawing.Size(832, 25)
        Me.lblShowMeTitle.TabIndex = 3
        Me.lblShowMeTitle.Text = "Show me how to create a new label..."
        Me.lblShowMeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblShowMeTitle.Visible = False
        '
        'btnShowMeBack
        '
        Me.btnShowMeBack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowMeBack.Enabled = False
        Me.btnShowMeBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShowMeBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowMeBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowMeBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowMeBack.Location = New System.Drawing.Point(0, 75)
        Me.btnShowMeBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowMeBack.Name = "btnShowMeBack"
        Me.btnShowMeBack.Size = New System.Drawing.Size(100, 25)
        Me.btnShowMeBack.TabIndex = 2
        Me.btnShowMeBack.TabStop = False
        Me.btnShowMeBack.Tag = "Back"
        Me.btnShowMeBack.Text = "<< Back"
        Me.btnShowMeBack.UseVisualStyleBackColor = False
        Me.btnShowMeBack.Visible = False
        '
        'btnShowMeNext
        '
        Me.btnShowMeNext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowMeNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShowMeNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowMeNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowMeNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowMeNext.Location = New System.Drawing.Point(100, 75)
        Me.btnShowMeNext.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowMeNext.Name = "btnShowMeNext"
        Me.btnShowMeNext.Size = New System.Drawing.Size(100, 25)
        Me.btnShowMeNext.TabIndex = 2
        Me.btnShowMeNext.TabStop = False
        Me.btnShowMeNext.Tag = "Next"
        Me.btnShowMeNext.Text = "Next >>"
        Me.btnShowMeNext.UseVisualStyleBackColor = False
        Me.btnShowMeNext.Visible = False
        '
        'btnShowMeCancel
        '
        Me.btnShowMeCancel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowMeCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShowMeCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowMeCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowMeCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowMeCancel.Location = New System.Drawing.Point(200, 75)
        Me.btnShowMeCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowMeCancel.Name = "btnShowMeCancel"
        Me.btnShowMeCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnShowMeCancel.TabIndex = 5
        Me.btnShowMeCancel.TabStop = False
        Me.btnShowMeCancel.Text = "Cancel"
        Me.btnShowMeCancel.UseVisualStyleBackColor = False
        Me.btnShowMeCancel.Visible = False
        '
        'tBarTest
        '
        Me.tlpBanner.SetColumnSpan(Me.tBarTest, 2)
        Me.tBarTest.Location = New System.Drawing.Point(303, 78)
        Me.tBarTest.Name = "tBarTest"
        Me.tBarTest.OcxState = CType(resources.GetObject("tBarTest.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tBarTest.Size = New System.Drawing.Size(526, 19)
        Me.tBarTest.TabIndex = 7
        Me.tBarTest.TabStop = False
        Me.tBarTest.Visible = False
        '
        'MetaDraw2
        '
        Me.MetaDraw2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetaDraw2.Location = New System.Drawing.Point(103, 103)
        Me.MetaDraw2.Name = "MetaDraw2"
        Me.MetaDraw2.Size = New System.Drawing.Size(94, 38)
        Me.MetaDraw2.TabIndex = 8
        Me.MetaDraw2.TextVAlign = WELRONEX.MetaDraw.TextVAlign.Center
        Me.MetaDraw2.Visible = False
        '
        'tlpWorkArea
        '
        Me.tlpWorkArea.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkArea.AutoSize = True
        Me.tlpWorkArea.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpWorkArea.ColumnCount = 1
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkArea.Controls.Add(Me.tlpWork, 0, 1)
        Me.tlpWorkArea.Controls.Add(Me.tlpTabs, 0, 0)
        Me.tlpWorkArea.Location = New System.Drawing.Point(150, 150)
        Me.tlpWorkArea.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpWorkArea.Name = "tlpWorkArea"
        Me.tlpWorkArea.RowCount = 2
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkArea.Size = New System.Drawing.Size(838, 490)
        Me.tlpWorkArea.TabIndex = 1
        '
        'tlpWork
        '
        Me.tlpWork.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWork.AutoSize = True
        Me.tlpWork.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpWork.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpWork.ColumnCount = 3
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
        Me.tlpWork.Controls.Add(Me.tlpWorkMiddle, 1, 0)
        Me.tlpWork.Controls.Add(Me.tlpWorkRight, 2, 0)
        Me.tlpWork.Controls.Add(Me.tlpWorkLeft, 0, 0)
        Me.tlpWork.Location = New System.Drawing.Point(0, 29)
        Me.tlpWork.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpWork.Name = "tlpWork"
        Me.tlpWork.RowCount = 1
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWork.Size = New System.Drawing.Size(838, 461)
        Me.tlpWork.TabIndex = 1
        '
        'tlpWorkMiddle
        '
        Me.tlpWorkMiddle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkMiddle.AutoSize = True
        Me.tlpWorkMiddle.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpWorkMiddle.ColumnCount = 3
        Me.tlpWorkMiddle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpWorkMiddle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpWorkMiddle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkMiddle.Controls.Add(Me.dtpMfgExp, 2, 14)
        Me.tlpWorkMiddle.Controls.Add(Me.dtpExpDate, 2, 7)
        Me.tlpWorkMiddle.Controls.Add(Me.dtpExpTime, 2, 8)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock14, 1, 14)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock15, 1, 15)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock13, 1, 13)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock12, 1, 12)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock11, 1, 11)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock10, 1, 10)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock9, 1, 9)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock8, 1, 8)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock7, 1, 7)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock6, 1, 6)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock5, 1, 5)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock4, 1, 4)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock3, 1, 3)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock2, 1, 2)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock1, 1, 1)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel15, 0, 15)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel14, 0, 14)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel13, 0, 13)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel12, 0, 12)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel11, 0, 11)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel10, 0, 10)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel9, 0, 9)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel8, 0, 8)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel7, 0, 7)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel6, 0, 6)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel5, 0, 5)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel4, 0, 4)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel3, 0, 3)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel2, 0, 2)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel1, 0, 1)
        Me.tlpWorkMiddle.Controls.Add(Me.lblMiddle, 0, 0)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine1, 2, 1)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine2, 2, 2)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine3, 2, 3)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine4, 2, 4)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine5, 2, 5)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine6, 2, 6)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine9, 2, 9)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine10, 2, 10)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine11, 2, 11)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine12, 2, 12)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine13, 2, 13)
        Me.tlpWorkMiddle.Controls.Add(Me.cboLine15, 2, 15)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine18, 2, 16)
        Me.tlpWorkMiddle.Controls.Add(Me.txtLine19, 2, 17)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock18, 1, 16)
        Me.tlpWorkMiddle.Controls.Add(Me.Lock19, 1, 17)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel18, 0, 16)
        Me.tlpWorkMiddle.Controls.Add(Me.btnLabel19, 0, 17)
        Me.tlpWorkMiddle.Location = New System.Drawing.Point(212, 3)
        Me.tlpWorkMiddle.Name = "tlpWorkMiddle"
        Me.tlpWorkMiddle.RowCount = 18
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882353!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpWorkMiddle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpWorkMiddle.Size = New System.Drawing.Size(308, 455)
        Me.tlpWorkMiddle.TabIndex = 0
        '
        'dtpMfgExp
        '
        Me.dtpMfgExp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtpMfgExp.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMfgExp.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpMfgExp.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpMfgExp.CustomFormat = "MM/dd/yyyy"
        Me.dtpMfgExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMfgExp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMfgExp.Location = New System.Drawing.Point(107, 357)
        Me.dtpMfgExp.Name = "dtpMfgExp"
        Me.dtpMfgExp.ShowCheckBox = True
        Me.dtpMfgExp.ShowUpDown = True
        Me.dtpMfgExp.Size = New System.Drawing.Size(184, 24)
        Me.dtpMfgExp.TabIndex = 14
        Me.dtpMfgExp.Tag = "btnLabel14"
        '
        'dtpExpDate
        '
        Me.dtpExpDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtpExpDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpExpDate.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpExpDate.CustomFormat = "MM/dd/yyyy"
        Me.dtpExpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpDate.Location = New System.Drawing.Point(107, 182)
        Me.dtpExpDate.Name = "dtpExpDate"
        Me.dtpExpDate.ShowCheckBox = True
        Me.dtpExpDate.ShowUpDown = True
        Me.dtpExpDate.Size = New System.Drawing.Size(184, 24)
        Me.dtpExpDate.TabIndex = 7
        Me.dtpExpDate.Tag = "btnLabel7"
        Me.dtpExpDate.Value = New Date(2010, 1, 1, 0, 0, 0, 0)
        '
        'dtpExpTime
        '
        Me.dtpExpTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtpExpTime.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpTime.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpExpTime.CustomFormat = "hh:mm tt"
        Me.dtpExpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpTime.Location = New System.Drawing.Point(107, 207)
        Me.dtpExpTime.Name = "dtpExpTime"
        Me.dtpExpTime.ShowCheckBox = True
        Me.dtpExpTime.ShowUpDown = True
        Me.dtpExpTime.Size = New System.Drawing.Size(184, 24)
        Me.dtpExpTime.TabIndex = 8
        Me.dtpExpTime.Tag = "btnLabel8"
        '
        'Lock14
        '
        Me.Lock14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock14.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock14.InitialImage = Nothing
        Me.Lock14.Location = New System.Drawing.Point(84, 354)
        Me.Lock14.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock14.Name = "Lock14"
        Me.Lock14.Size = New System.Drawing.Size(20, 25)
        Me.Lock14.TabIndex = 65
        Me.Lock14.TabStop = False
        Me.Lock14.Visible = False
        '
        'Lock15
        '
        Me.Lock15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock15.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock15.InitialImage = Nothing
        Me.Lock15.Location = New System.Drawing.Point(84, 379)
        Me.Lock15.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock15.Name = "Lock15"
        Me.Lock15.Size = New System.Drawing.Size(20, 25)
        Me.Lock15.TabIndex = 53
        Me.Lock15.TabStop = False
        Me.Lock15.Visible = False
        '
        'Lock13
        '
        Me.Lock13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock13.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock13.InitialImage = Nothing
        Me.Lock13.Location = New System.Drawing.Point(84, 329)
        Me.Lock13.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock13.Name = "Lock13"
        Me.Lock13.Size = New System.Drawing.Size(20, 25)
        Me.Lock13.TabIndex = 64
        Me.Lock13.TabStop = False
        Me.Lock13.Visible = False
        '
        'Lock12
        '
        Me.Lock12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock12.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock12.InitialImage = Nothing
        Me.Lock12.Location = New System.Drawing.Point(84, 304)
        Me.Lock12.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock12.Name = "Lock12"
        Me.Lock12.Size = New System.Drawing.Size(20, 25)
        Me.Lock12.TabIndex = 63
        Me.Lock12.TabStop = False
        Me.Lock12.Visible = False
        '
        'Lock11
        '
        Me.Lock11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock11.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock11.InitialImage = Nothing
        Me.Lock11.Location = New System.Drawing.Point(84, 279)
        Me.Lock11.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock11.Name = "Lock11"
        Me.Lock11.Size = New System.Drawing.Size(20, 25)
        Me.Lock11.TabIndex = 62
        Me.Lock11.TabStop = False
        Me.Lock11.Visible = False
        '
        'Lock10
        '
        Me.Lock10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock10.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock10.InitialImage = Nothing
        Me.Lock10.Location = New System.Drawing.Point(84, 254)
        Me.Lock10.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock10.Name = "Lock10"
        Me.Lock10.Size = New System.Drawing.Size(20, 25)
        Me.Lock10.TabIndex = 61
        Me.Lock10.TabStop = False
        Me.Lock10.Visible = False
        '
        'Lock9
        '
        Me.Lock9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock9.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock9.InitialImage = Nothing
        Me.Lock9.Location = New System.Drawing.Point(84, 229)
        Me.Lock9.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock9.Name = "Lock9"
        Me.Lock9.Size = New System.Drawing.Size(20, 25)
        Me.Lock9.TabIndex = 60
        Me.Lock9.TabStop = False
        Me.Lock9.Visible = False
        '
        'Lock8
        '
        Me.Lock8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock8.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock8.InitialImage = Nothing
        Me.Lock8.Location = New System.Drawing.Point(84, 204)
        Me.Lock8.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock8.Name = "Lock8"
        Me.Lock8.Size = New System.Drawing.Size(20, 25)
        Me.Lock8.TabIndex = 59
        Me.Lock8.TabStop = False
        Me.Lock8.Visible = False
        '
        'Lock7
        '
        Me.Lock7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock7.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock7.InitialImage = Nothing
        Me.Lock7.Location = New System.Drawing.Point(84, 179)
        Me.Lock7.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock7.Name = "Lock7"
        Me.Lock7.Size = New System.Drawing.Size(20, 25)
        Me.Lock7.TabIndex = 58
        Me.Lock7.TabStop = False
        Me.Lock7.Visible = False
        '
        'Lock6
        '
        Me.Lock6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock6.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock6.InitialImage = Nothing
        Me.Lock6.Location = New System.Drawing.Point(84, 154)
        Me.Lock6.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock6.Name = "Lock6"
        Me.Lock6.Size = New System.Drawing.Size(20, 25)
        Me.Lock6.TabIndex = 57
        Me.Lock6.TabStop = False
        Me.Lock6.Visible = False
        '
        'Lock5
        '
        Me.Lock5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock5.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock5.InitialImage = Nothing
        Me.Lock5.Location = New System.Drawing.Point(84, 129)
        Me.Lock5.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock5.Name = "Lock5"
        Me.Lock5.Size = New System.Drawing.Size(20, 25)
        Me.Lock5.TabIndex = 56
        Me.Lock5.TabStop = False
        Me.Lock5.Visible = False
        '
        'Lock4
        '
        Me.Lock4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock4.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock4.InitialImage = Nothing
        Me.Lock4.Location = New System.Drawing.Point(84, 104)
        Me.Lock4.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock4.Name = "Lock4"
        Me.Lock4.Size = New System.Drawing.Size(20, 25)
        Me.Lock4.TabIndex = 55
        Me.Lock4.TabStop = False
        Me.Lock4.Visible = False
        '
        'Lock3
        '
        Me.Lock3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock3.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock3.InitialImage = Nothing
        Me.Lock3.Location = New System.Drawing.Point(84, 79)
        Me.Lock3.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock3.Name = "Lock3"
        Me.Lock3.Size = New System.Drawing.Size(20, 25)
        Me.Lock3.TabIndex = 54
        Me.Lock3.TabStop = False
        Me.Lock3.Visible = False
        '
        'Lock2
        '
        Me.Lock2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock2.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock2.InitialImage = Nothing
        Me.Lock2.Location = New System.Drawing.Point(84, 54)
        Me.Lock2.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock2.Name = "Lock2"
        Me.Lock2.Size = New System.Drawing.Size(20, 25)
        Me.Lock2.TabIndex = 53
        Me.Lock2.TabStop = False
        Me.Lock2.Visible = False
        '
        'Lock1
        '
        Me.Lock1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock1.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock1.InitialImage = Nothing
        Me.Lock1.Location = New System.Drawing.Point(84, 29)
        Me.Lock1.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock1.Name = "Lock1"
        Me.Lock1.Size = New System.Drawing.Size(20, 25)
        Me.Lock1.TabIndex = 52
        Me.Lock1.TabStop = False
        Me.Lock1.Visible = False
        '
        'btnLabel15
        '
        Me.btnLabel15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel15.AutoSize = True
        Me.btnLabel15.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel15.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel15.FlatAppearance.BorderSize = 0
        Me.btnLabel15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel15.Location = New System.Drawing.Point(0, 379)
        Me.btnLabel15.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel15.Name = "btnLabel15"
        Me.btnLabel15.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel15.TabIndex = 33
        Me.btnLabel15.TabStop = False
        Me.btnLabel15.Tag = "Line15"
        Me.btnLabel15.Text = "Controlled"
        Me.btnLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel15.UseVisualStyleBackColor = False
        '
        'btnLabel14
        '
        Me.btnLabel14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel14.AutoSize = True
        Me.btnLabel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel14.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel14.FlatAppearance.BorderSize = 0
        Me.btnLabel14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel14.Location = New System.Drawing.Point(0, 354)
        Me.btnLabel14.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel14.Name = "btnLabel14"
        Me.btnLabel14.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel14.TabIndex = 49
        Me.btnLabel14.TabStop = False
        Me.btnLabel14.Tag = "Line14"
        Me.btnLabel14.Text = "Mfg. Exp."
        Me.btnLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel14.UseVisualStyleBackColor = False
        '
        'btnLabel13
        '
        Me.btnLabel13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel13.AutoSize = True
        Me.btnLabel13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel13.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel13.FlatAppearance.BorderSize = 0
        Me.btnLabel13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel13.Location = New System.Drawing.Point(0, 329)
        Me.btnLabel13.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel13.Name = "btnLabel13"
        Me.btnLabel13.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel13.TabIndex = 48
        Me.btnLabel13.TabStop = False
        Me.btnLabel13.Tag = "Line13"
        Me.btnLabel13.Text = "Log 5"
        Me.btnLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel13.UseVisualStyleBackColor = False
        '
        'btnLabel12
        '
        Me.btnLabel12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel12.AutoSize = True
        Me.btnLabel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel12.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel12.FlatAppearance.BorderSize = 0
        Me.btnLabel12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel12.Location = New System.Drawing.Point(0, 304)
        Me.btnLabel12.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel12.Name = "btnLabel12"
        Me.btnLabel12.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel12.TabIndex = 47
        Me.btnLabel12.TabStop = False
        Me.btnLabel12.Tag = "Line12"
        Me.btnLabel12.Text = "Log 4"
        Me.btnLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel12.UseVisualStyleBackColor = False
        '
        'btnLabel11
        '
        Me.btnLabel11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel11.AutoSize = True
        Me.btnLabel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel11.FlatAppearance.BorderSize = 0
        Me.btnLabel11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel11.Location = New System.Drawing.Point(0, 279)
        Me.btnLabel11.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel11.Name = "btnLabel11"
        Me.btnLabel11.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel11.TabIndex = 46
        Me.btnLabel11.TabStop = False
        Me.btnLabel11.Tag = "Line11"
        Me.btnLabel11.Text = "Log 3"
        Me.btnLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel11.UseVisualStyleBackColor = False
        '
        'btnLabel10
        '
        Me.btnLabel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel10.AutoSize = True
        Me.btnLabel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel10.FlatAppearance.BorderSize = 0
        Me.btnLabel10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel10.Location = New System.Drawing.Point(0, 254)
        Me.btnLabel10.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel10.Name = "btnLabel10"
        Me.btnLabel10.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel10.TabIndex = 45
        Me.btnLabel10.TabStop = False
        Me.btnLabel10.Tag = "Line10"
        Me.btnLabel10.Text = "Log 2"
        Me.btnLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel10.UseVisualStyleBackColor = False
        '
        'btnLabel9
        '
        Me.btnLabel9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel9.AutoSize = True
        Me.btnLabel9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel9.FlatAppearance.BorderSize = 0
        Me.btnLabel9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel9.Location = New System.Drawing.Point(0, 229)
        Me.btnLabel9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel9.Name = "btnLabel9"
        Me.btnLabel9.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel9.TabIndex = 44
        Me.btnLabel9.TabStop = False
        Me.btnLabel9.Tag = "Line9"
        Me.btnLabel9.Text = "Log 1"
        Me.btnLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel9.UseVisualStyleBackColor = False
        '
        'btnLabel8
        '
        Me.btnLabel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel8.AutoSize = True
        Me.btnLabel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel8.FlatAppearance.BorderSize = 0
        Me.btnLabel8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel8.Location = New System.Drawing.Point(0, 204)
        Me.btnLabel8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel8.Name = "btnLabel8"
        Me.btnLabel8.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel8.TabIndex = 43
        Me.btnLabel8.TabStop = False
        Me.btnLabel8.Tag = "Line8"
        Me.btnLabel8.Text = "Exp. Time"
        Me.btnLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel8.UseVisualStyleBackColor = False
        '
        'btnLabel7
        '
        Me.btnLabel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel7.AutoSize = True
        Me.btnLabel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel7.FlatAppearance.BorderSize = 0
        Me.btnLabel7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel7.Location = New System.Drawing.Point(0, 179)
        Me.btnLabel7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel7.Name = "btnLabel7"
        Me.btnLabel7.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel7.TabIndex = 42
        Me.btnLabel7.TabStop = False
        Me.btnLabel7.Tag = "Line7"
        Me.btnLabel7.Text = "Exp. Date"
        Me.btnLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel7.UseVisualStyleBackColor = False
        '
        'btnLabel6
        '
        Me.btnLabel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel6.AutoSize = True
        Me.btnLabel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel6.FlatAppearance.BorderSize = 0
        Me.btnLabel6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel6.Location = New System.Drawing.Point(0, 154)
        Me.btnLabel6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel6.Name = "btnLabel6"
        Me.btnLabel6.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel6.TabIndex = 41
        Me.btnLabel6.TabStop = False
        Me.btnLabel6.Tag = "Line6"
        Me.btnLabel6.Text = "Directions"
        Me.btnLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel6.UseVisualStyleBackColor = False
        '
        'btnLabel5
        '
        Me.btnLabel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel5.AutoSize = True
        Me.btnLabel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel5.FlatAppearance.BorderSize = 0
        Me.btnLabel5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel5.Location = New System.Drawing.Point(0, 129)
        Me.btnLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel5.Name = "btnLabel5"
        Me.btnLabel5.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel5.TabIndex = 40
        Me.btnLabel5.TabStop = False
        Me.btnLabel5.Tag = "Line5"
        Me.btnLabel5.Text = "NDC"
        Me.btnLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel5.UseVisualStyleBackColor = False
        '
        'btnLabel4
        '
        Me.btnLabel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel4.AutoSize = True
        Me.btnLabel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel4.FlatAppearance.BorderSize = 0
        Me.btnLabel4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel4.Location = New System.Drawing.Point(0, 104)
        Me.btnLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel4.Name = "btnLabel4"
        Me.btnLabel4.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel4.TabIndex = 39
        Me.btnLabel4.TabStop = False
        Me.btnLabel4.Tag = "Line4"
        Me.btnLabel4.Text = "Lot"
        Me.btnLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel4.UseVisualStyleBackColor = False
        '
        'btnLabel3
        '
        Me.btnLabel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel3.AutoSize = True
        Me.btnLabel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel3.FlatAppearance.BorderSize = 0
        Me.btnLabel3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel3.Location = New System.Drawing.Point(0, 79)
        Me.btnLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel3.Name = "btnLabel3"
        Me.btnLabel3.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel3.TabIndex = 38
        Me.btnLabel3.TabStop = False
        Me.btnLabel3.Tag = "Line3"
        Me.btnLabel3.Text = "Generic"
        Me.btnLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel3.UseVisualStyleBackColor = False
        '
        'btnLabel2
        '
        Me.btnLabel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel2.AutoSize = True
        Me.btnLabel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel2.FlatAppearance.BorderSize = 0
        Me.btnLabel2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel2.Location = New System.Drawing.Point(0, 54)
        Me.btnLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel2.Name = "btnLabel2"
        Me.btnLabel2.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel2.TabIndex = 37
        Me.btnLabel2.TabStop = False
        Me.btnLabel2.Tag = "Line2"
        Me.btnLabel2.Text = "Dose"
        Me.btnLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel2.UseVisualStyleBackColor = False
        '
        'btnLabel1
        '
        Me.btnLabel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel1.AutoSize = True
        Me.btnLabel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel1.FlatAppearance.BorderSize = 0
        Me.btnLabel1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel1.Location = New System.Drawing.Point(0, 29)
        Me.btnLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel1.Name = "btnLabel1"
        Me.btnLabel1.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel1.TabIndex = 2
        Me.btnLabel1.TabStop = False
        Me.btnLabel1.Tag = "Line1"
        Me.btnLabel1.Text = "Medication"
        Me.btnLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel1.UseVisualStyleBackColor = False
        '
        'lblMiddle
        '
        Me.lblMiddle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMiddle.AutoSize = True
        Me.tlpWorkMiddle.SetColumnSpan(Me.lblMiddle, 3)
        Me.lblMiddle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiddle.ForeColor = System.Drawing.Color.White
        Me.lblMiddle.Location = New System.Drawing.Point(3, 2)
        Me.lblMiddle.Name = "lblMiddle"
        Me.lblMiddle.Size = New System.Drawing.Size(302, 24)
        Me.lblMiddle.TabIndex = 14
        Me.lblMiddle.Text = "Data Fields"
        Me.lblMiddle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLine1
        '
        Me.txtLine1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine1.BackColor = System.Drawing.Color.White
        Me.txtLine1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine1.ForeColor = System.Drawing.Color.Black
        Me.txtLine1.Location = New System.Drawing.Point(107, 32)
        Me.txtLine1.MaxLength = 40
        Me.txtLine1.Name = "txtLine1"
        Me.txtLine1.Size = New System.Drawing.Size(198, 24)
        Me.txtLine1.TabIndex = 1
        Me.txtLine1.Tag = "btnLabel1"
        '
        'txtLine2
        '
        Me.txtLine2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine2.BackColor = System.Drawing.Color.White
        Me.txtLine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine2.Location = New System.Drawing.Point(107, 57)
        Me.txtLine2.MaxLength = 40
        Me.txtLine2.Name = "txtLine2"
        Me.txtLine2.Size = New System.Drawing.Size(198, 24)
        Me.txtLine2.TabIndex = 2
        Me.txtLine2.Tag = "btnLabel2"
        '
        'txtLine3
        '
        Me.txtLine3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine3.BackColor = System.Drawing.Color.White
        Me.txtLine3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine3.Location = New System.Drawing.Point(107, 82)
        Me.txtLine3.MaxLength = 40
        Me.txtLine3.Name = "txtLine3"
        Me.txtLine3.Size = New System.Drawing.Size(198, 24)
        Me.txtLine3.TabIndex = 3
        Me.txtLine3.Tag = "btnLabel3"
        '
        'txtLine4
        '
        Me.txtLine4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine4.BackColor = System.Drawing.Color.White
        Me.txtLine4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine4.Location = New System.Drawing.Point(107, 107)
        Me.txtLine4.MaxLength = 40
        Me.txtLine4.Name = "txtLine4"
        Me.txtLine4.Size = New System.Drawing.Size(198, 24)
        Me.txtLine4.TabIndex = 4
        Me.txtLine4.Tag = "btnLabel4"
        '
        'txtLine5
        '
        Me.txtLine5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine5.BackColor = System.Drawing.Color.White
        Me.txtLine5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine5.Location = New System.Drawing.Point(107, 132)
        Me.txtLine5.MaxLength = 40
        Me.txtLine5.Name = "txtLine5"
        Me.txtLine5.Size = New System.Drawing.Size(198, 24)
        Me.txtLine5.TabIndex = 5
        Me.txtLine5.Tag = "btnLabel5"
        '
        'txtLine6
        '
        Me.txtLine6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine6.BackColor = System.Drawing.Color.White
        Me.txtLine6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine6.Location = New System.Drawing.Point(107, 157)
        Me.txtLine6.MaxLength = 40
        Me.txtLine6.Name = "txtLine6"
        Me.txtLine6.Size = New System.Drawing.Size(198, 24)
        Me.txtLine6.TabIndex = 6
        Me.txtLine6.Tag = "btnLabel6"
        '
        'txtLine9
        '
        Me.txtLine9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine9.BackColor = System.Drawing.Color.White
        Me.txtLine9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine9.Location = New System.Drawing.Point(107, 232)
        Me.txtLine9.MaxLength = 40
        Me.txtLine9.Name = "txtLine9"
        Me.txtLine9.Size = New System.Drawing.Size(198, 24)
        Me.txtLine9.TabIndex = 9
        Me.txtLine9.Tag = "btnLabel9"
        '
        'txtLine10
        '
        Me.txtLine10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine10.BackColor = System.Drawing.Color.White
        Me.txtLine10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine10.Location = New System.Drawing.Point(107, 257)
        Me.txtLine10.MaxLength = 40
        Me.txtLine10.Name = "txtLine10"
        Me.txtLine10.Size = New System.Drawing.Size(198, 24)
        Me.txtLine10.TabIndex = 10
        Me.txtLine10.Tag = "btnLabel10"
        '
        'txtLine11
        '
        Me.txtLine11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine11.BackColor = System.Drawing.Color.White
        Me.txtLine11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine11.Location = New System.Drawing.Point(107, 282)
        Me.txtLine11.MaxLength = 40
        Me.txtLine11.Name = "txtLine11"
        Me.txtLine11.Size = New System.Drawing.Size(198, 24)
        Me.txtLine11.TabIndex = 11
        Me.txtLine11.Tag = "btnLabel11"
        '
        'txtLine12
        '
        Me.txtLine12.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine12.BackColor = System.Drawing.Color.White
        Me.txtLine12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine12.Location = New System.Drawing.Point(107, 307)
        Me.txtLine12.MaxLength = 40
        Me.txtLine12.Name = "txtLine12"
        Me.txtLine12.Size = New System.Drawing.Size(198, 24)
        Me.txtLine12.TabIndex = 12
        Me.txtLine12.Tag = "btnLabel12"
        '
        'txtLine13
        '
        Me.txtLine13.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine13.BackColor = System.Drawing.Color.White
        Me.txtLine13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine13.Location = New System.Drawing.Point(107, 332)
        Me.txtLine13.MaxLength = 40
        Me.txtLine13.Name = "txtLine13"
        Me.txtLine13.Size = New System.Drawing.Size(198, 24)
        Me.txtLine13.TabIndex = 13
        Me.txtLine13.Tag = "btnLabel13"
        '
        'cboLine15
        '
        Me.cboLine15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboLine15.BackColor = System.Drawing.Color.White
        Me.cboLine15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLine15.ForeColor = System.Drawing.Color.Black
        Me.cboLine15.FormattingEnabled = True
        Me.cboLine15.Items.AddRange(New Object() {"(None)", "I", "II", "III", "IV", "V"})
        Me.cboLine15.Location = New System.Drawing.Point(107, 382)
        Me.cboLine15.Name = "cboLine15"
        Me.cboLine15.Size = New System.Drawing.Size(184, 26)
        Me.cboLine15.TabIndex = 15
        Me.cboLine15.Text = "(None)"
        '
        'txtLine18
        '
        Me.txtLine18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLine18.BackColor = System.Drawing.Color.White
        Me.txtLine18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine18.Location = New System.Drawing.Point(107, 407)
        Me.txtLine18.Name = "txtLine18"
        Me.txtLine18.ReadOnly = True
        Me.txtLine18.Size = New System.Drawing.Size(184, 24)
        Me.txtLine18.TabIndex = 36
        Me.txtLine18.TabStop = False
        Me.txtLine18.Tag = "btnLabel18"
        '
        'txtLine19
        '
        Me.txtLine19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLine19.BackColor = System.Drawing.Color.White
        Me.txtLine19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLine19.ForeColor = System.Drawing.Color.Black
        Me.txtLine19.Location = New System.Drawing.Point(107, 432)
        Me.txtLine19.Name = "txtLine19"
        Me.txtLine19.ReadOnly = True
        Me.txtLine19.Size = New System.Drawing.Size(184, 24)
        Me.txtLine19.TabIndex = 67
        Me.txtLine19.Tag = "btnLabel19"
        Me.txtLine19.Text = "SUP"
        '
        'Lock18
        '
        Me.Lock18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock18.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock18.InitialImage = Nothing
        Me.Lock18.Location = New System.Drawing.Point(84, 404)
        Me.Lock18.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock18.Name = "Lock18"
        Me.Lock18.Size = New System.Drawing.Size(20, 25)
        Me.Lock18.TabIndex = 56
        Me.Lock18.TabStop = False
        Me.Lock18.Visible = False
        '
        'Lock19
        '
        Me.Lock19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lock19.BackgroundImage = My.Resources.Resources.Security_2
        Me.Lock19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lock19.InitialImage = Nothing
        Me.Lock19.Location = New System.Drawing.Point(84, 429)
        Me.Lock19.Margin = New System.Windows.Forms.Padding(0)
        Me.Lock19.Name = "Lock19"
        Me.Lock19.Size = New System.Drawing.Size(20, 26)
        Me.Lock19.TabIndex = 57
        Me.Lock19.TabStop = False
        Me.Lock19.Visible = False
        '
        'btnLabel18
        '
        Me.btnLabel18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel18.AutoSize = True
        Me.btnLabel18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel18.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel18.FlatAppearance.BorderSize = 0
        Me.btnLabel18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel18.Location = New System.Drawing.Point(0, 404)
        Me.btnLabel18.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel18.Name = "btnLabel18"
        Me.btnLabel18.Size = New System.Drawing.Size(84, 25)
        Me.btnLabel18.TabIndex = 36
        Me.btnLabel18.TabStop = False
        Me.btnLabel18.Tag = "Line18"
        Me.btnLabel18.Text = "Pkgd. On"
        Me.btnLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel18.UseVisualStyleBackColor = False
        '
        'btnLabel19
        '
        Me.btnLabel19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLabel19.AutoSize = True
        Me.btnLabel19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLabel19.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLabel19.FlatAppearance.BorderSize = 0
        Me.btnLabel19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLabel19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLabel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLabel19.Location = New System.Drawing.Point(0, 429)
        Me.btnLabel19.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabel19.Name = "btnLabel19"
        Me.btnLabel19.Size = New System.Drawing.Size(84, 26)
        Me.btnLabel19.TabIndex = 37
        Me.btnLabel19.TabStop = False
        Me.btnLabel19.Tag = "Line19"
        Me.btnLabel19.Text = "Pkgd. By"
        Me.btnLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLabel19.UseVisualStyleBackColor = False
        '
        'tlpWorkRight
        '
        Me.tlpWorkRight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkRight.AutoSize = True
        Me.tlpWorkRight.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpWorkRight.ColumnCount = 1
        Me.tlpWorkRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkRight.Controls.Add(Me.lblRight, 0, 0)
        Me.tlpWorkRight.Controls.Add(Me.tlpWorkRightTop, 0, 1)
        Me.tlpWorkRight.Location = New System.Drawing.Point(526, 3)
        Me.tlpWorkRight.Name = "tlpWorkRight"
        Me.tlpWorkRight.RowCount = 2
        Me.tlpWorkRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkRight.Size = New System.Drawing.Size(309, 455)
        Me.tlpWorkRight.TabIndex = 1
        '
        'lblRight
        '
        Me.lblRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRight.AutoSize = True
        Me.lblRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRight.ForeColor = System.Drawing.Color.White
        Me.lblRight.Location = New System.Drawing.Point(3, 2)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(303, 24)
        Me.lblRight.TabIndex = 15
        Me.lblRight.Text = "Label Pattern"
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpWorkRightTop
        '
        Me.tlpWorkRightTop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkRightTop.AutoSize = True
        Me.tlpWorkRightTop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpWorkRightTop.ColumnCount = 1
        Me.tlpWorkRightTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkRightTop.Controls.Add(Me.tlpTools4, 0, 6)
        Me.tlpWorkRightTop.Controls.Add(Me.tlpTools2, 0, 4)
        Me.tlpWorkRightTop.Controls.Add(Me.tlpTools3, 0, 0)
        Me.tlpWorkRightTop.Controls.Add(Me.tlpTools1, 0, 2)
        Me.tlpWorkRightTop.Controls.Add(Me.txtStatus, 0, 8)
        Me.tlpWorkRightTop.Controls.Add(Me.MetaDraw1, 0, 7)
        Me.tlpWorkRightTop.Location = New System.Drawing.Point(3, 32)
        Me.tlpWorkRightTop.Name = "tlpWorkRightTop"
        Me.tlpWorkRightTop.RowCount = 9
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkRightTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpWorkRightTop.Size = New System.Drawing.Size(303, 420)
        Me.tlpWorkRightTop.TabIndex = 6
        '
        'tlpTools4
        '
        Me.tlpTools4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTools4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpTools4.ColumnCount = 11
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools4.Controls.Add(Me.Button8, 10, 0)
        Me.tlpTools4.Controls.Add(Me.Button5, 9, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBsendback, 0, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBbringforward, 1, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBleft, 2, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBcenter, 3, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBRotate, 8, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBright, 4, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBcolor, 5, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBlineColor, 6, 0)
        Me.tlpTools4.Controls.Add(Me.btnTBfillColor, 7, 0)
        Me.tlpTools4.Location = New System.Drawing.Point(0, 93)
        Me.tlpTools4.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTools4.Name = "tlpTools4"
        Me.tlpTools4.RowCount = 1
        Me.tlpTools4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools4.Size = New System.Drawing.Size(303, 29)
        Me.tlpTools4.TabIndex = 7
        '
        'Button8
        '
        Me.Button8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(293, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(7, 23)
        Me.Button8.TabIndex = 23
        Me.Button8.TabStop = False
        Me.Button8.Text = "T"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(264, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(23, 23)
        Me.Button5.TabIndex = 11
        Me.Button5.TabStop = False
        Me.Button5.Text = "G"
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'btnTBsendback
        '
        Me.btnTBsendback.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBsendback.BackgroundImage = My.Resources.Resources.Back1
        Me.btnTBsendback.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBsendback.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBsendback.FlatAppearance.BorderSize = 0
        Me.btnTBsendback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBsendback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBsendback.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBsendback.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBsendback.Location = New System.Drawing.Point(3, 3)
        Me.btnTBsendback.Name = "btnTBsendback"
        Me.btnTBsendback.Size = New System.Drawing.Size(23, 23)
        Me.btnTBsendback.TabIndex = 7
        Me.btnTBsendback.TabStop = False
        Me.btnTBsendback.UseVisualStyleBackColor = False
        '
        'btnTBbringforward
        '
        Me.btnTBbringforward.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBbringforward.BackgroundImage = My.Resources.Resources.Front1
        Me.btnTBbringforward.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBbringforward.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbringforward.FlatAppearance.BorderSize = 0
        Me.btnTBbringforward.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbringforward.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBbringforward.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBbringforward.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBbringforward.Location = New System.Drawing.Point(32, 3)
        Me.btnTBbringforward.Name = "btnTBbringforward"
        Me.btnTBbringforward.Size = New System.Drawing.Size(23, 23)
        Me.btnTBbringforward.TabIndex = 8
        Me.btnTBbringforward.TabStop = False
        Me.btnTBbringforward.UseVisualStyleBackColor = False
        '
        'btnTBleft
        '
        Me.btnTBleft.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBleft.BackgroundImage = My.Resources.Resources.Left
        Me.btnTBleft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBleft.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBleft.FlatAppearance.BorderSize = 0
        Me.btnTBleft.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBleft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBleft.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBleft.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBleft.Location = New System.Drawing.Point(61, 3)
        Me.btnTBleft.Name = "btnTBleft"
        Me.btnTBleft.Size = New System.Drawing.Size(23, 23)
        Me.btnTBleft.TabIndex = 9
        Me.btnTBleft.TabStop = False
        Me.btnTBleft.Tag = "Left"
        Me.btnTBleft.UseVisualStyleBackColor = False
        '
        'btnTBcenter
        '
        Me.btnTBcenter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBcenter.BackgroundImage = My.Resources.Resources.Center
        Me.btnTBcenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBcenter.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBcenter.FlatAppearance.BorderSize = 0
        Me.btnTBcenter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBcenter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBcenter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBcenter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBcenter.Location = New System.Drawing.Point(90, 3)
        Me.btnTBcenter.Name = "btnTBcenter"
        Me.btnTBcenter.Size = New System.Drawing.Size(23, 23)
        Me.btnTBcenter.TabIndex = 20
        Me.btnTBcenter.TabStop = False
        Me.btnTBcenter.Tag = "Center"
        Me.btnTBcenter.UseVisualStyleBackColor = False
        '
        'btnTBRotate
        '
        Me.btnTBRotate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBRotate.BackgroundImage = My.Resources.Resources.Rotate1
        Me.btnTBRotate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBRotate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBRotate.FlatAppearance.BorderSize = 0
        Me.btnTBRotate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBRotate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBRotate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBRotate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBRotate.Location = New System.Drawing.Point(235, 3)
        Me.btnTBRotate.Name = "btnTBRotate"
        Me.btnTBRotate.Size = New System.Drawing.Size(23, 23)
        Me.btnTBRotate.TabIndex = 11
        Me.btnTBRotate.TabStop = False
        Me.btnTBRotate.UseVisualStyleBackColor = False
        Me.btnTBRotate.Visible = False
        '
        'btnTBright
        '
        Me.btnTBright.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBright.BackgroundImage = My.Resources.Resources.Right
        Me.btnTBright.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBright.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBright.FlatAppearance.BorderSize = 0
        Me.btnTBright.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBright.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBright.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBright.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBright.Location = New System.Drawing.Point(119, 3)
        Me.btnTBright.Name = "btnTBright"
        Me.btnTBright.Size = New System.Drawing.Size(23, 23)
        Me.btnTBright.TabIndex = 21
        Me.btnTBright.TabStop = False
        Me.btnTBright.Tag = "Right"
        Me.btnTBright.UseVisualStyleBackColor = False
        '
        'btnTBcolor
        '
        Me.btnTBcolor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBcolor.BackgroundImage = My.Resources.Resources.FontColor
        Me.btnTBcolor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBcolor.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBcolor.FlatAppearance.BorderSize = 0
        Me.btnTBcolor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBcolor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBcolor.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBcolor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBcolor.Location = New System.Drawing.Point(148, 3)
        Me.btnTBcolor.Name = "btnTBcolor"
        Me.btnTBcolor.Size = New System.Drawing.Size(23, 23)
        Me.btnTBcolor.TabIndex = 10
        Me.btnTBcolor.TabStop = False
        Me.btnTBcolor.Tag = "Font Color"
        Me.btnTBcolor.UseVisualStyleBackColor = False
        '
        'btnTBlineColor
        '
        Me.btnTBlineColor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBlineColor.BackgroundImage = My.Resources.Resources.LineColor
        Me.btnTBlineColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBlineColor.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBlineColor.FlatAppearance.BorderSize = 0
        Me.btnTBlineColor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBlineColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBlineColor.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBlineColor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBlineColor.Location = New System.Drawing.Point(177, 3)
        Me.btnTBlineColor.Name = "btnTBlineColor"
        Me.btnTBlineColor.Size = New System.Drawing.Size(23, 23)
        Me.btnTBlineColor.TabIndex = 10
        Me.btnTBlineColor.TabStop = False
        Me.btnTBlineColor.Tag = "Line Color"
        Me.btnTBlineColor.UseVisualStyleBackColor = False
        '
        'btnTBfillColor
        '
        Me.btnTBfillColor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBfillColor.BackgroundImage = My.Resources.Resources.FillColor
        Me.btnTBfillColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBfillColor.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBfillColor.FlatAppearance.BorderSize = 0
        Me.btnTBfillColor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBfillColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBfillColor.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBfillColor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBfillColor.Location = New System.Drawing.Point(206, 3)
        Me.btnTBfillColor.Name = "btnTBfillColor"
        Me.btnTBfillColor.Size = New System.Drawing.Size(23, 23)
        Me.btnTBfillColor.TabIndex = 22
        Me.btnTBfillColor.TabStop = False
        Me.btnTBfillColor.Tag = "Fill Color"
        Me.btnTBfillColor.UseVisualStyleBackColor = False
        '
        'tlpTools2
        '
        Me.tlpTools2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTools2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpTools2.ColumnCount = 9
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.tlpTools2.Controls.Add(Me.cboTBfont, 0, 0)
        Me.tlpTools2.Controls.Add(Me.cboTBsize, 1, 0)
        Me.tlpTools2.Controls.Add(Me.btnTBbold, 2, 0)
        Me.tlpTools2.Controls.Add(Me.btnTBitalic, 3, 0)
        Me.tlpTools2.Controls.Add(Me.btnTBunderline, 4, 0)
        Me.tlpTools2.Controls.Add(Me.Button13, 5, 0)
        Me.tlpTools2.Location = New System.Drawing.Point(0, 62)
        Me.tlpTools2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTools2.Name = "tlpTools2"
        Me.tlpTools2.RowCount = 1
        Me.tlpTools2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools2.Size = New System.Drawing.Size(303, 29)
        Me.tlpTools2.TabIndex = 4
        '
        'cboTBfont
        '
        Me.cboTBfont.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTBfont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTBfont.DropDownWidth = 250
        Me.cboTBfont.FormattingEnabled = True
        Me.cboTBfont.Location = New System.Drawing.Point(3, 4)
        Me.cboTBfont.Name = "cboTBfont"
        Me.cboTBfont.Size = New System.Drawing.Size(110, 21)
        Me.cboTBfont.TabIndex = 0
        Me.cboTBfont.TabStop = False
        '
        'cboTBsize
        '
        Me.cboTBsize.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTBsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTBsize.FormattingEnabled = True
        Me.cboTBsize.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.cboTBsize.Location = New System.Drawing.Point(119, 4)
        Me.cboTBsize.Name = "cboTBsize"
        Me.cboTBsize.Size = New System.Drawing.Size(52, 21)
        Me.cboTBsize.TabIndex = 1
        Me.cboTBsize.TabStop = False
        '
        'btnTBbold
        '
        Me.btnTBbold.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBbold.BackgroundImage = My.Resources.Resources.Bold1
        Me.btnTBbold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBbold.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbold.FlatAppearance.BorderSize = 0
        Me.btnTBbold.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBbold.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBbold.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBbold.Location = New System.Drawing.Point(177, 3)
        Me.btnTBbold.Name = "btnTBbold"
        Me.btnTBbold.Size = New System.Drawing.Size(23, 23)
        Me.btnTBbold.TabIndex = 7
        Me.btnTBbold.TabStop = False
        Me.btnTBbold.UseVisualStyleBackColor = False
        '
        'btnTBitalic
        '
        Me.btnTBitalic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBitalic.BackgroundImage = My.Resources.Resources.Italic1
        Me.btnTBitalic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBitalic.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBitalic.FlatAppearance.BorderSize = 0
        Me.btnTBitalic.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBitalic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBitalic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBitalic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBitalic.Location = New System.Drawing.Point(206, 3)
        Me.btnTBitalic.Name = "btnTBitalic"
        Me.btnTBitalic.Size = New System.Drawing.Size(23, 23)
        Me.btnTBitalic.TabIndex = 9
        Me.btnTBitalic.TabStop = False
        Me.btnTBitalic.UseVisualStyleBackColor = False
        '
        'btnTBunderline
        '
        Me.btnTBunderline.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBunderline.BackgroundImage = My.Resources.Resources.Underline1
        Me.btnTBunderline.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBunderline.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBunderline.FlatAppearance.BorderSize = 0
        Me.btnTBunderline.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBunderline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBunderline.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBunderline.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBunderline.Location = New System.Drawing.Point(235, 3)
        Me.btnTBunderline.Name = "btnTBunderline"
        Me.btnTBunderline.Size = New System.Drawing.Size(23, 23)
        Me.btnTBunderline.TabIndex = 8
        Me.btnTBunderline.TabStop = False
        Me.btnTBunderline.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(264, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(23, 23)
        Me.Button13.TabIndex = 10
        Me.Button13.TabStop = False
        Me.Button13.Text = "d"
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        '
        'tlpTools3
        '
        Me.tlpTools3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTools3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpTools3.ColumnCount = 2
        Me.tlpTools3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTools3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTools3.Controls.Add(Me.cboTBpattern, 1, 0)
        Me.tlpTools3.Controls.Add(Me.cboTBLabel, 0, 0)
        Me.tlpTools3.Location = New System.Drawing.Point(0, 0)
        Me.tlpTools3.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTools3.Name = "tlpTools3"
        Me.tlpTools3.RowCount = 1
        Me.tlpTools3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools3.Size = New System.Drawing.Size(303, 29)
        Me.tlpTools3.TabIndex = 3
        '
        'cboTBpattern
        '
        Me.cboTBpattern.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTBpattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTBpattern.FormattingEnabled = True
        Me.cboTBpattern.Location = New System.Drawing.Point(154, 4)
        Me.cboTBpattern.Name = "cboTBpattern"
        Me.cboTBpattern.Size = New System.Drawing.Size(146, 21)
        Me.cboTBpattern.Sorted = True
        Me.cboTBpattern.TabIndex = 1
        '
        'cboTBLabel
        '
        Me.cboTBLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTBLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTBLabel.DropDownWidth = 250
        Me.cboTBLabel.FormattingEnabled = True
        Me.cboTBLabel.Items.AddRange(New Object() {"LD Butterfly Laser", "LD Butterfly Thermal", "LD Large Laser", "LD Large Thermal", "LD Mini Laser", "LD Mini Thermal", "MD Lid Label Laser", "MD Lid Label Thermal"})
        Me.cboTBLabel.Location = New System.Drawing.Point(3, 4)
        Me.cboTBLabel.Name = "cboTBLabel"
        Me.cboTBLabel.Size = New System.Drawing.Size(145, 21)
        Me.cboTBLabel.Sorted = True
        Me.cboTBLabel.TabIndex = 0
        Me.cboTBLabel.TabStop = False
        '
        'tlpTools1
        '
        Me.tlpTools1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTools1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpTools1.ColumnCount = 8
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpTools1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools1.Controls.Add(Me.btnTBfX, 3, 0)
        Me.tlpTools1.Controls.Add(Me.btnTBdelete, 1, 0)
        Me.tlpTools1.Controls.Add(Me.btnTBtext, 2, 0)
        Me.tlpTools1.Controls.Add(Me.btnTBsave, 0, 0)
        Me.tlpTools1.Controls.Add(Me.cboTBzoom, 7, 0)
        Me.tlpTools1.Controls.Add(Me.btnTBimage, 6, 0)
        Me.tlpTools1.Controls.Add(Me.btnTBbarcode, 5, 0)
        Me.tlpTools1.Controls.Add(Me.btnTBbox, 4, 0)
        Me.tlpTools1.Location = New System.Drawing.Point(0, 31)
        Me.tlpTools1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTools1.Name = "tlpTools1"
        Me.tlpTools1.RowCount = 1
        Me.tlpTools1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools1.Size = New System.Drawing.Size(303, 29)
        Me.tlpTools1.TabIndex = 4
        '
        'btnTBfX
        '
        Me.btnTBfX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBfX.BackgroundImage = My.Resources.Resources.fx2
        Me.btnTBfX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTBfX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBfX.FlatAppearance.BorderSize = 0
        Me.btnTBfX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBfX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBfX.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBfX.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBfX.Location = New System.Drawing.Point(90, 3)
        Me.btnTBfX.Name = "btnTBfX"
        Me.btnTBfX.Size = New System.Drawing.Size(23, 23)
        Me.btnTBfX.TabIndex = 19
        Me.btnTBfX.TabStop = False
        Me.btnTBfX.UseVisualStyleBackColor = False
        '
        'btnTBdelete
        '
        Me.btnTBdelete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBdelete.BackgroundImage = My.Resources.Resources.Stop_2
        Me.btnTBdelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTBdelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTBdelete.FlatAppearance.BorderSize = 0
        Me.btnTBdelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBdelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBdelete.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBdelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBdelete.Location = New System.Drawing.Point(32, 3)
        Me.btnTBdelete.Name = "btnTBdelete"
        Me.btnTBdelete.Size = New System.Drawing.Size(23, 23)
        Me.btnTBdelete.TabIndex = 15
        Me.btnTBdelete.TabStop = False
        Me.btnTBdelete.UseVisualStyleBackColor = False
        '
        'btnTBtext
        '
        Me.btnTBtext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBtext.BackgroundImage = My.Resources.Resources.Text
        Me.btnTBtext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBtext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBtext.FlatAppearance.BorderSize = 0
        Me.btnTBtext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBtext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBtext.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBtext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBtext.Location = New System.Drawing.Point(61, 3)
        Me.btnTBtext.Name = "btnTBtext"
        Me.btnTBtext.Size = New System.Drawing.Size(23, 23)
        Me.btnTBtext.TabIndex = 11
        Me.btnTBtext.TabStop = False
        Me.btnTBtext.UseVisualStyleBackColor = False
        '
        'btnTBsave
        '
        Me.btnTBsave.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBsave.BackgroundImage = My.Resources.Resources.Spell
        Me.btnTBsave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTBsave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBsave.FlatAppearance.BorderSize = 0
        Me.btnTBsave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBsave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBsave.Location = New System.Drawing.Point(3, 3)
        Me.btnTBsave.Name = "btnTBsave"
        Me.btnTBsave.Size = New System.Drawing.Size(23, 23)
        Me.btnTBsave.TabIndex = 14
        Me.btnTBsave.TabStop = False
        Me.btnTBsave.UseVisualStyleBackColor = False
        '
        'cboTBzoom
        '
        Me.cboTBzoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTBzoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTBzoom.FormattingEnabled = True
        Me.cboTBzoom.Items.AddRange(New Object() {"25", "50", "75", "Fit", "100% (Actual Size)", "125", "150", "200", "250", "300"})
        Me.cboTBzoom.Location = New System.Drawing.Point(206, 4)
        Me.cboTBzoom.Name = "cboTBzoom"
        Me.cboTBzoom.Size = New System.Drawing.Size(94, 21)
        Me.cboTBzoom.TabIndex = 20
        Me.cboTBzoom.TabStop = False
        '
        'btnTBimage
        '
        Me.btnTBimage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBimage.BackgroundImage = My.Resources.Resources.Image1
        Me.btnTBimage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBimage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBimage.FlatAppearance.BorderSize = 0
        Me.btnTBimage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBimage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBimage.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBimage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBimage.Location = New System.Drawing.Point(177, 3)
        Me.btnTBimage.Name = "btnTBimage"
        Me.btnTBimage.Size = New System.Drawing.Size(23, 23)
        Me.btnTBimage.TabIndex = 18
        Me.btnTBimage.TabStop = False
        Me.btnTBimage.UseVisualStyleBackColor = False
        '
        'btnTBbarcode
        '
        Me.btnTBbarcode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBbarcode.BackgroundImage = My.Resources.Resources.BarCode2
        Me.btnTBbarcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBbarcode.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbarcode.FlatAppearance.BorderSize = 0
        Me.btnTBbarcode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbarcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBbarcode.Font = New System.Drawing.Font("Times New Roman", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBbarcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBbarcode.Location = New System.Drawing.Point(148, 3)
        Me.btnTBbarcode.Name = "btnTBbarcode"
        Me.btnTBbarcode.Size = New System.Drawing.Size(23, 23)
        Me.btnTBbarcode.TabIndex = 17
        Me.btnTBbarcode.TabStop = False
        Me.btnTBbarcode.UseVisualStyleBackColor = False
        '
        'btnTBbox
        '
        Me.btnTBbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBbox.BackgroundImage = My.Resources.Resources.Shape1
        Me.btnTBbox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTBbox.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbox.FlatAppearance.BorderSize = 0
        Me.btnTBbox.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTBbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBbox.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBbox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBbox.Location = New System.Drawing.Point(119, 3)
        Me.btnTBbox.Name = "btnTBbox"
        Me.btnTBbox.Size = New System.Drawing.Size(23, 23)
        Me.btnTBbox.TabIndex = 16
        Me.btnTBbox.TabStop = False
        Me.btnTBbox.UseVisualStyleBackColor = False
        '
        'txtStatus
        '
        Me.txtStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.ForeColor = System.Drawing.Color.Black
        Me.txtStatus.Location = New System.Drawing.Point(1, 381)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(1)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(301, 38)
        Me.txtStatus.TabIndex = 8
        Me.txtStatus.TabStop = False
        '
        'MetaDraw1
        '
        Me.MetaDraw1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetaDraw1.EditMode = WELRONEX.MetaDraw.EditMode.Select
        Me.MetaDraw1.FillColor = System.Drawing.Color.Gray
        Me.MetaDraw1.Location = New System.Drawing.Point(1, 123)
        Me.MetaDraw1.Margin = New System.Windows.Forms.Padding(1)
        Me.MetaDraw1.Name = "MetaDraw1"
        Me.MetaDraw1.PicBackColor = System.Drawing.Color.Silver
        Me.MetaDraw1.PicBorderColor = System.Drawing.Color.Silver
        Me.MetaDraw1.Size = New System.Drawing.Size(301, 256)
        Me.MetaDraw1.TabIndex = 2
        Me.MetaDraw1.TabStop = False
        Me.MetaDraw1.TextVAlign = WELRONEX.MetaDraw.TextVAlign.Center
        '
        'tlpWorkLeft
        '
        Me.tlpWorkLeft.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkLeft.AutoSize = True
        Me.tlpWorkLeft.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpWorkLeft.ColumnCount = 2
        Me.tlpWorkLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpWorkLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpWorkLeft.Controls.Add(Me.tlpTools8, 0, 3)
        Me.tlpWorkLeft.Controls.Add(Me.tlpTools7, 0, 1)
        Me.tlpWorkLeft.Controls.Add(Me.lblLeft, 0, 0)
        Me.tlpWorkLeft.Controls.Add(Me.TreeView1, 0, 2)
        Me.tlpWorkLeft.Location = New System.Drawing.Point(3, 3)
        Me.tlpWorkLeft.Name = "tlpWorkLeft"
        Me.tlpWorkLeft.RowCount = 4
        Me.tlpWorkLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWorkLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpWorkLeft.Size = New System.Drawing.Size(203, 455)
        Me.tlpWorkLeft.TabIndex = 2
        '
        'tlpTools8
        '
        Me.tlpTools8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTools8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpTools8.ColumnCount = 2
        Me.tlpWorkLeft.SetColumnSpan(Me.tlpTools8, 2)
        Me.tlpTools8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.tlpTools8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.tlpTools8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33112!))
        Me.tlpTools8.Controls.Add(Me.btnTBmulti, 0, 0)
        Me.tlpTools8.Controls.Add(Me.btnTBexpand, 1, 0)
        Me.tlpTools8.Location = New System.Drawing.Point(0, 426)
        Me.tlpTools8.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTools8.Name = "tlpTools8"
        Me.tlpTools8.RowCount = 1
        Me.tlpTools8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools8.Size = New System.Drawing.Size(203, 29)
        Me.tlpTools8.TabIndex = 8
        '
        'btnTBmulti
        '
        Me.btnTBmulti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBmulti.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTBmulti.FlatAppearance.BorderSize = 0
        Me.btnTBmulti.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTBmulti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBmulti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBmulti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBmulti.Location = New System.Drawing.Point(2, 2)
        Me.btnTBmulti.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTBmulti.Name = "btnTBmulti"
        Me.btnTBmulti.Size = New System.Drawing.Size(97, 25)
        Me.btnTBmulti.TabIndex = 10
        Me.btnTBmulti.TabStop = False
        Me.btnTBmulti.Tag = "Multi"
        Me.btnTBmulti.Text = "Multi-Select"
        Me.btnTBmulti.UseVisualStyleBackColor = False
        '
        'btnTBexpand
        '
        Me.btnTBexpand.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTBexpand.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTBexpand.FlatAppearance.BorderSize = 0
        Me.btnTBexpand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTBexpand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTBexpand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBexpand.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTBexpand.Location = New System.Drawing.Point(103, 2)
        Me.btnTBexpand.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTBexpand.Name = "btnTBexpand"
        Me.btnTBexpand.Size = New System.Drawing.Size(98, 25)
        Me.btnTBexpand.TabIndex = 9
        Me.btnTBexpand.TabStop = False
        Me.btnTBexpand.Tag = "Expand"
        Me.btnTBexpand.Text = "Expand All"
        Me.btnTBexpand.UseVisualStyleBackColor = False
        '
        'tlpTools7
        '
        Me.tlpTools7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTools7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpTools7.ColumnCount = 3
        Me.tlpWorkLeft.SetColumnSpan(Me.tlpTools7, 2)
        Me.tlpTools7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.tlpTools7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.tlpTools7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33112!))
        Me.tlpTools7.Controls.Add(Me.cboSort3, 2, 0)
        Me.tlpTools7.Controls.Add(Me.cboSort2, 1, 0)
        Me.tlpTools7.Controls.Add(Me.cboSort1, 0, 0)
        Me.tlpTools7.Location = New System.Drawing.Point(0, 29)
        Me.tlpTools7.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTools7.Name = "tlpTools7"
        Me.tlpTools7.RowCount = 1
        Me.tlpTools7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTools7.Size = New System.Drawing.Size(203, 29)
        Me.tlpTools7.TabIndex = 7
        '
        'cboSort3
        '
        Me.cboSort3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort3.DropDownWidth = 150
        Me.cboSort3.FormattingEnabled = True
        Me.cboSort3.Location = New System.Drawing.Point(137, 4)
        Me.cboSort3.Name = "cboSort3"
        Me.cboSort3.Size = New System.Drawing.Size(63, 21)
        Me.cboSort3.TabIndex = 7
        Me.cboSort3.TabStop = False
        '
        'cboSort2
        '
        Me.cboSort2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort2.DropDownWidth = 150
        Me.cboSort2.FormattingEnabled = True
        Me.cboSort2.Location = New System.Drawing.Point(70, 4)
        Me.cboSort2.Name = "cboSort2"
        Me.cboSort2.Size = New System.Drawing.Size(61, 21)
        Me.cboSort2.TabIndex = 1
        Me.cboSort2.TabStop = False
        '
        'cboSort1
        '
        Me.cboSort1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort1.DropDownWidth = 150
        Me.cboSort1.FormattingEnabled = True
        Me.cboSort1.Location = New System.Drawing.Point(3, 4)
        Me.cboSort1.Name = "cboSort1"
        Me.cboSort1.Size = New System.Drawing.Size(61, 21)
        Me.cboSort1.TabIndex = 0
        Me.cboSort1.TabStop = False
        '
        'lblLeft
        '
        Me.lblLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLeft.AutoSize = True
        Me.tlpWorkLeft.SetColumnSpan(Me.lblLeft, 2)
        Me.lblLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.ForeColor = System.Drawing.Color.White
        Me.lblLeft.Location = New System.Drawing.Point(3, 2)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(197, 24)
        Me.lblLeft.TabIndex = 13
        Me.lblLeft.Text = "Formulary"
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeView1
        '
        Me.TreeView1.AllowDrop = True
        Me.TreeView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkLeft.SetColumnSpan(Me.TreeView1, 2)
        Me.TreeView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.Location = New System.Drawing.Point(1, 59)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(1)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(201, 366)
        Me.TreeView1.TabIndex = 0
        '
        'tlpTabs
        '
        Me.tlpTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTabs.AutoSize = True
        Me.tlpTabs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpTabs.ColumnCount = 5
        Me.tlpTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpTabs.Controls.Add(Me.btnTab1, 0, 0)
        Me.tlpTabs.Controls.Add(Me.btnTab5, 4, 0)
        Me.tlpTabs.Controls.Add(Me.btnTab4, 3, 0)
        Me.tlpTabs.Controls.Add(Me.btnTab3, 2, 0)
        Me.tlpTabs.Controls.Add(Me.btnTab2, 1, 0)
        Me.tlpTabs.Location = New System.Drawing.Point(0, 0)
        Me.tlpTabs.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTabs.Name = "tlpTabs"
        Me.tlpTabs.RowCount = 1
        Me.tlpTabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTabs.Size = New System.Drawing.Size(838, 29)
        Me.tlpTabs.TabIndex = 0
        '
        'btnTab1
        '
        Me.btnTab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTab1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTab1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTab1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTab1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTab1.Location = New System.Drawing.Point(0, 0)
        Me.btnTab1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTab1.Name = "btnTab1"
        Me.btnTab1.Size = New System.Drawing.Size(167, 29)
        Me.btnTab1.TabIndex = 10
        Me.btnTab1.TabStop = False
        Me.btnTab1.Tag = ""
        Me.btnTab1.Text = "1. Create"
        Me.btnTab1.UseVisualStyleBackColor = False
        '
        'btnTab5
        '
        Me.btnTab5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTab5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTab5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTab5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTab5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTab5.Location = New System.Drawing.Point(668, 0)
        Me.btnTab5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTab5.Name = "btnTab5"
        Me.btnTab5.Size = New System.Drawing.Size(170, 29)
        Me.btnTab5.TabIndex = 3
        Me.btnTab5.TabStop = False
        Me.btnTab5.Text = "Button15"
        Me.btnTab5.UseVisualStyleBackColor = False
        Me.btnTab5.Visible = False
        '
        'btnTab4
        '
        Me.btnTab4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTab4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTab4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTab4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTab4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTab4.Location = New System.Drawing.Point(501, 0)
        Me.btnTab4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTab4.Name = "btnTab4"
        Me.btnTab4.Size = New System.Drawing.Size(167, 29)
        Me.btnTab4.TabIndex = 2
        Me.btnTab4.TabStop = False
        Me.btnTab4.Tag = ""
        Me.btnTab4.Text = "4. Report"
        Me.btnTab4.UseVisualStyleBackColor = False
        '
        'btnTab3
        '
        Me.btnTab3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTab3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTab3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTab3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTab3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTab3.Location = New System.Drawing.Point(334, 0)
        Me.btnTab3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTab3.Name = "btnTab3"
        Me.btnTab3.Size = New System.Drawing.Size(167, 29)
        Me.btnTab3.TabIndex = 1
        Me.btnTab3.TabStop = False
        Me.btnTab3.Tag = ""
        Me.btnTab3.Text = "3. Print"
        Me.btnTab3.UseVisualStyleBackColor = False
        '
        'btnTab2
        '
        Me.btnTab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTab2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTab2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTab2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTab2.Location = New System.Drawing.Point(167, 0)
        Me.btnTab2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTab2.Name = "btnTab2"
        Me.btnTab2.Size = New System.Drawing.Size(167, 29)
        Me.btnTab2.TabIndex = 0
        Me.btnTab2.TabStop = False
        Me.btnTab2.Tag = ""
        Me.btnTab2.Text = "2. Pre-Check"
        Me.btnTab2.UseVisualStyleBackColor = False
        '
        'tlpButtons
        '
        Me.tlpButtons.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpButtons.ColumnCount = 2
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.Controls.Add(Me.Button14, 0, 0)
        Me.tlpButtons.Controls.Add(Me.Button9, 0, 1)
        Me.tlpButtons.Controls.Add(Me.Button10, 0, 2)
        Me.tlpButtons.Controls.Add(Me.Button1, 0, 3)
        Me.tlpButtons.Controls.Add(Me.Button2, 0, 4)
        Me.tlpButtons.Controls.Add(Me.Button3, 0, 5)
        Me.tlpButtons.Controls.Add(Me.Button4, 0, 6)
        Me.tlpButtons.Controls.Add(Me.Button6, 0, 7)
        Me.tlpButtons.Controls.Add(Me.Button7, 0, 8)
        Me.tlpButtons.Controls.Add(Me.Button11, 0, 9)
        Me.tlpButtons.Location = New System.Drawing.Point(3, 153)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 10
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(144, 484)
        Me.tlpButtons.TabIndex = 0
        '
        'Button14
        '
        Me.Button14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button14, 2)
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Image = My.Resources.Resources.Video_1
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(3, 3)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(138, 42)
        Me.Button14.TabIndex = 9
        Me.Button14.TabStop = False
        Me.Button14.Tag = "Pumps"
        Me.Button14.Text = "Pumps"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button9, 2)
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Image = My.Resources.Resources.Tech_Support
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(3, 51)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(138, 42)
        Me.Button9.TabIndex = 8
        Me.Button9.TabStop = False
        Me.Button9.Tag = "ShowMe"
        Me.Button9.Text = "Show Me!"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button10, 2)
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Image = My.Resources.Resources.Help_1
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(3, 99)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(138, 42)
        Me.Button10.TabIndex = 9
        Me.Button10.TabStop = False
        Me.Button10.Tag = "Help"
        Me.Button10.Text = "Help"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button1, 2)
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.Printer_4
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(3, 147)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Tag = "Print"
        Me.Button1.Text = "Print"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button2, 2)
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.Document_Blank
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(3, 195)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 42)
        Me.Button2.TabIndex = 1
        Me.Button2.TabStop = False
        Me.Button2.Tag = "Clear"
        Me.Button2.Text = "Clear"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button3, 2)
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.Save
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(3, 243)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(138, 42)
        Me.Button3.TabIndex = 2
        Me.Button3.TabStop = False
        Me.Button3.Tag = "Save"
        Me.Button3.Text = "Save"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button4, 2)
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.Delete
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(3, 291)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(138, 42)
        Me.Button4.TabIndex = 3
        Me.Button4.TabStop = False
        Me.Button4.Tag = "Delete"
        Me.Button4.Text = "Delete"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button6, 2)
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.Search1
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(3, 339)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(138, 42)
        Me.Button6.TabIndex = 5
        Me.Button6.TabStop = False
        Me.Button6.Tag = "Lookup"
        Me.Button6.Text = "Lookup"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button7, 2)
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Image = My.Resources.Resources.Advanced_Options
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(3, 387)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(138, 42)
        Me.Button7.TabIndex = 7
        Me.Button7.Tag = "Tools"
        Me.Button7.Text = "Tools"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.SetColumnSpan(Me.Button11, 2)
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Image = My.Resources.Resources.Users_2
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(3, 435)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(138, 46)
        Me.Button11.TabIndex = 8
        Me.Button11.TabStop = False
        Me.Button11.Tag = "Login"
        Me.Button11.Text = "Logout"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'lblAd
        '
        Me.lblAd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAd.BackColor = System.Drawing.Color.White
        Me.lblAd.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAd.Location = New System.Drawing.Point(12, -1)
        Me.lblAd.Name = "lblAd"
        Me.lblAd.Size = New System.Drawing.Size(451, 25)
        Me.lblAd.TabIndex = 6
        Me.lblAd.Text = "Think ZalnoTra and ZALVATIA for all your pharmacy needs!"
        Me.lblAd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox1, 7, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"25", "50", "75", "Fit", "100% (Actual Size)", "125", "150", "200", "250", "300"})
        Me.ComboBox1.Location = New System.Drawing.Point(206, 39)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(109, 21)
        Me.ComboBox1.TabIndex = 20
        Me.ComboBox1.Text = "100% (Actual Size)"
        '
        'Button12
        '
        Me.Button12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(177, 3)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(23, 94)
        Me.Button12.TabIndex = 19
        Me.Button12.Text = "Z"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 662)
        Me.Controls.Add(Me.lblAd)
        Me.Controls.Add(Me.tlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "MILT 3.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.pbxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpBanner.ResumeLayout(False)
        Me.tlpBanner.PerformLayout()
        CType(Me.pbxShowMe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tBarTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MetaDraw2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpWorkArea.ResumeLayout(False)
        Me.tlpWorkArea.PerformLayout()
        Me.tlpWork.ResumeLayout(False)
        Me.tlpWork.PerformLayout()
        Me.tlpWorkMiddle.ResumeLayout(False)
        Me.tlpWorkMiddle.PerformLayout()
        CType(Me.Lock14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lock19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpWorkRight.ResumeLayout(False)
        Me.tlpWorkRight.PerformLayout()
        Me.tlpWorkRightTop.ResumeLayout(False)
        Me.tlpWorkRightTop.PerformLayout()
        Me.tlpTools4.ResumeLayout(False)
        Me.tlpTools2.ResumeLayout(False)
        Me.tlpTools3.ResumeLayout(False)
        Me.tlpTools1.ResumeLayout(False)
        CType(Me.MetaDraw1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpWorkLeft.ResumeLayout(False)
        Me.tlpWorkLeft.PerformLayout()
        Me.tlpTools8.ResumeLayout(False)
        Me.tlpTools7.ResumeLayout(False)
        Me.tlpTabs.ResumeLayout(False)
        Me.tlpButtons.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
