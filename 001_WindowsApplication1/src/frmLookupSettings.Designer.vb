<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLookupSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboSource = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.tlpWorkArea = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboDB01 = New System.Windows.Forms.ComboBox()
        Me.cboMD01 = New System.Windows.Forms.ComboBox()
        Me.cboDB02 = New System.Windows.Forms.ComboBox()
        Me.cboMD02 = New System.Windows.Forms.ComboBox()
        Me.cboDB03 = New System.Windows.Forms.ComboBox()
        Me.cboMD03 = New System.Windows.Forms.ComboBox()
        Me.cboDB04 = New System.Windows.Forms.ComboBox()
        Me.cboMD04 = New System.Windows.Forms.ComboBox()
        Me.cboDB05 = New System.Windows.Forms.ComboBox()
        Me.cboMD05 = New System.Windows.Forms.ComboBox()
        Me.cboDB06 = New System.Windows.Forms.ComboBox()
        Me.cboMD06 = New System.Windows.Forms.ComboBox()
        Me.cboDB07 = New System.Windows.Forms.ComboBox()
        Me.cboMD07 = New System.Windows.Forms.ComboBox()
        Me.cboDB08 = New System.Windows.Forms.ComboBox()
        Me.cboMD08 = New System.Windows.Forms.ComboBox()
        Me.cboDB09 = New System.Windows.Forms.ComboBox()
        Me.cboMD09 = New System.Windows.Forms.ComboBox()
        Me.cboDB10 = New System.Windows.Forms.ComboBox()
        Me.cboMD10 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tlpWorkArea.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboSource
        '
        Me.cboSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkArea.SetColumnSpan(Me.cboSource, 3)
        Me.cboSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSource.FormattingEnabled = True
        Me.cboSource.Items.AddRange(New Object() {"NDC (FDA)"})
        Me.cboSource.Location = New System.Drawing.Point(95, 3)
        Me.cboSource.Name = "cboSource"
        Me.cboSource.Size = New System.Drawing.Size(365, 26)
        Me.cboSource.TabIndex = 8
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 177.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpWorkArea, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 46)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(646, 392)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button5, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(165, 380)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.Help_1
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(3, 307)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(159, 70)
        Me.Button3.TabIndex = 6
        Me.Button3.TabStop = False
        Me.Button3.Tag = "Help"
        Me.Button3.Text = "Help"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.Save
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(159, 70)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Tag = "Save"
        Me.Button1.Text = "Save"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.Advanced_Options
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(3, 79)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(159, 70)
        Me.Button5.TabIndex = 13
        Me.Button5.TabStop = False
        Me.Button5.Tag = "EditAI"
        Me.Button5.Text = "Edit AI"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = False
        '
        'tlpWorkArea
        '
        Me.tlpWorkArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tlpWorkArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpWorkArea.ColumnCount = 4
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpWorkArea.Controls.Add(Me.cboSource, 1, 0)
        Me.tlpWorkArea.Controls.Add(Me.Label1, 0, 0)
        Me.tlpWorkArea.Controls.Add(Me.Label2, 1, 1)
        Me.tlpWorkArea.Controls.Add(Me.Label3, 3, 1)
        Me.tlpWorkArea.Controls.Add(Me.cboDB01, 1, 2)
        Me.tlpWorkArea.Controls.Add(Me.cboMD01, 3, 2)
        Me.tlpWorkArea.Controls.Add(Me.cboDB02, 1, 3)
        Me.tlpWorkArea.Controls.Add(Me.cboMD02, 3, 3)
        Me.tlpWorkArea.Controls.Add(Me.cboDB03, 1, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboMD03, 3, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboDB04, 1, 5)
        Me.tlpWorkArea.Controls.Add(Me.cboMD04, 3, 5)
        Me.tlpWorkArea.Controls.Add(Me.cboDB05, 1, 6)
        Me.tlpWorkArea.Controls.Add(Me.cboMD05, 3, 6)
        Me.tlpWorkArea.Controls.Add(Me.cboDB06, 1, 7)
        Me.tlpWorkArea.Controls.Add(Me.cboMD06, 3, 7)
        Me.tlpWorkArea.Controls.Add(Me.cboDB07, 1, 8)
        Me.tlpWorkArea.Controls.Add(Me.cboMD07, 3, 8)
        Me.tlpWorkArea.Controls.Add(Me.cboDB08, 1, 9)
        Me.tlpWorkArea.Controls.Add(Me.cboMD08, 3, 9)
        Me.tlpWorkArea.Controls.Add(Me.cboDB09, 1, 10)
        Me.tlpWorkArea.Controls.Add(Me.cboMD09, 3, 10)
        Me.tlpWorkArea.Controls.Add(Me.cboDB10, 1, 11)
        Me.tlpWorkArea.Controls.Add(Me.cboMD10, 3, 11)
        Me.tlpWorkArea.Controls.Add(Me.Label4, 2, 2)
        Me.tlpWorkArea.Controls.Add(Me.Label5, 2, 3)
        Me.tlpWorkArea.Controls.Add(Me.Label6, 2, 4)
        Me.tlpWorkArea.Controls.Add(Me.Label7, 2, 5)
        Me.tlpWorkArea.Controls.Add(Me.Label8, 2, 6)
        Me.tlpWorkArea.Controls.Add(Me.Label9, 2, 7)
        Me.tlpWorkArea.Controls.Add(Me.Label10, 2, 8)
        Me.tlpWorkArea.Controls.Add(Me.Label11, 2, 9)
        Me.tlpWorkArea.Controls.Add(Me.Label12, 2, 10)
        Me.tlpWorkArea.Controls.Add(Me.Label13, 2, 11)
        Me.tlpWorkArea.Location = New System.Drawing.Point(177, 6)
        Me.tlpWorkArea.Margin = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.tlpWorkArea.Name = "tlpWorkArea"
        Me.tlpWorkArea.RowCount = 13
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpWorkArea.Size = New System.Drawing.Size(463, 380)
        Me.tlpWorkArea.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.tlpWorkArea.SetRowSpan(Me.Label1, 2)
        Me.Label1.Size = New System.Drawing.Size(86, 58)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Database"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(95, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Database Field"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(303, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "MILT Data Field"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDB01
        '
        Me.cboDB01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB01.FormattingEnabled = True
        Me.cboDB01.Location = New System.Drawing.Point(95, 61)
        Me.cboDB01.Name = "cboDB01"
        Me.cboDB01.Size = New System.Drawing.Size(156, 26)
        Me.cboDB01.Sorted = True
        Me.cboDB01.TabIndex = 12
        '
        'cboMD01
        '
        Me.cboMD01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD01.FormattingEnabled = True
        Me.cboMD01.Location = New System.Drawing.Point(303, 61)
        Me.cboMD01.Name = "cboMD01"
        Me.cboMD01.Size = New System.Drawing.Size(157, 26)
        Me.cboMD01.TabIndex = 13
        '
        'cboDB02
        '
        Me.cboDB02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB02.FormattingEnabled = True
        Me.cboDB02.Location = New System.Drawing.Point(95, 90)
        Me.cboDB02.Name = "cboDB02"
        Me.cboDB02.Size = New System.Drawing.Size(156, 26)
        Me.cboDB02.Sorted = True
        Me.cboDB02.TabIndex = 14
        '
        'cboMD02
        '
        Me.cboMD02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD02.FormattingEnabled = True
        Me.cboMD02.Location = New System.Drawing.Point(303, 90)
        Me.cboMD02.Name = "cboMD02"
        Me.cboMD02.Size = New System.Drawing.Size(157, 26)
        Me.cboMD02.TabIndex = 15
        '
        'cboDB03
        '
        Me.cboDB03.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB03.FormattingEnabled = True
        Me.cboDB03.Location = New System.Drawing.Point(95, 119)
        Me.cboDB03.Name = "cboDB03"
        Me.cboDB03.Size = New System.Drawing.Size(156, 26)
        Me.cboDB03.Sorted = True
        Me.cboDB03.TabIndex = 16
        '
        'cboMD03
        '
        Me.cboMD03.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD03.FormattingEnabled = True
        Me.cboMD03.Location = New System.Drawing.Point(303, 119)
        Me.cboMD03.Name = "cboMD03"
        Me.cboMD03.Size = New System.Drawing.Size(157, 26)
        Me.cboMD03.TabIndex = 17
        '
        'cboDB04
        '
        Me.cboDB04.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB04.FormattingEnabled = True
        Me.cboDB04.Location = New System.Drawing.Point(95, 148)
        Me.cboDB04.Name = "cboDB04"
        Me.cboDB04.Size = New System.Drawing.Size(156, 26)
        Me.cboDB04.Sorted = True
        Me.cboDB04.TabIndex = 18
        '
        'cboMD04
        '
        Me.cboMD04.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD04.FormattingEnabled = True
        Me.cboMD04.Location = New System.Drawing.Point(303, 148)
        Me.cboMD04.Name = "cboMD04"
        Me.cboMD04.Size = New System.Drawing.Size(157, 26)
        Me.cboMD04.TabIndex = 19
        '
        'cboDB05
        '
        Me.cboDB05.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB05.FormattingEnabled = True
        Me.cboDB05.Location = New System.Drawing.Point(95, 177)
        Me.cboDB05.Name = "cboDB05"
        Me.cboDB05.Size = New System.Drawing.Size(156, 26)
        Me.cboDB05.Sorted = True
        Me.cboDB05.TabIndex = 20
        '
        'cboMD05
        '
        Me.cboMD05.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD05.FormattingEnabled = True
        Me.cboMD05.Location = New System.Drawing.Point(303, 177)
        Me.cboMD05.Name = "cboMD05"
        Me.cboMD05.Size = New System.Drawing.Size(157, 26)
        Me.cboMD05.TabIndex = 21
        '
        'cboDB06
        '
        Me.cboDB06.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB06.FormattingEnabled = True
        Me.cboDB06.Location = New System.Drawing.Point(95, 206)
        Me.cboDB06.Name = "cboDB06"
        Me.cboDB06.Size = New System.Drawing.Size(156, 26)
        Me.cboDB06.Sorted = True
        Me.cboDB06.TabIndex = 22
        '
        'cboMD06
        '
        Me.cboMD06.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD06.FormattingEnabled = True
        Me.cboMD06.Location = New System.Drawing.Point(303, 206)
        Me.cboMD06.Name = "cboMD06"
        Me.cboMD06.Size = New System.Drawing.Size(157, 26)
        Me.cboMD06.TabIndex = 23
        '
        'cboDB07
        '
        Me.cboDB07.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB07.FormattingEnabled = True
        Me.cboDB07.Location = New System.Drawing.Point(95, 235)
        Me.cboDB07.Name = "cboDB07"
        Me.cboDB07.Size = New System.Drawing.Size(156, 26)
        Me.cboDB07.Sorted = True
        Me.cboDB07.TabIndex = 24
        '
        'cboMD07
        '
        Me.cboMD07.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD07.FormattingEnabled = True
        Me.cboMD07.Location = New System.Drawing.Point(303, 235)
        Me.cboMD07.Name = "cboMD07"
        Me.cboMD07.Size = New System.Drawing.Size(157, 26)
        Me.cboMD07.TabIndex = 25
        '
        'cboDB08
        '
        Me.cboDB08.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB08.FormattingEnabled = True
        Me.cboDB08.Location = New System.Drawing.Point(95, 264)
        Me.cboDB08.Name = "cboDB08"
        Me.cboDB08.Size = New System.Drawing.Size(156, 26)
        Me.cboDB08.Sorted = True
        Me.cboDB08.TabIndex = 26
        '
        'cboMD08
        '
        Me.cboMD08.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD08.FormattingEnabled = True
        Me.cboMD08.Location = New System.Drawing.Point(303, 264)
        Me.cboMD08.Name = "cboMD08"
        Me.cboMD08.Size = New System.Drawing.Size(157, 26)
        Me.cboMD08.TabIndex = 27
        '
        'cboDB09
        '
        Me.cboDB09.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB09.FormattingEnabled = True
        Me.cboDB09.Location = New System.Drawing.Point(95, 293)
        Me.cboDB09.Name = "cboDB09"
        Me.cboDB09.Size = New System.Drawing.Size(156, 26)
        Me.cboDB09.Sorted = True
        Me.cboDB09.TabIndex = 28
        '
        'cboMD09
        '
        Me.cboMD09.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD09.FormattingEnabled = True
        Me.cboMD09.Location = New System.Drawing.Point(303, 293)
        Me.cboMD09.Name = "cboMD09"
        Me.cboMD09.Size = New System.Drawing.Size(157, 26)
        Me.cboMD09.TabIndex = 29
        '
        'cboDB10
        '
        Me.cboDB10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDB10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDB10.FormattingEnabled = True
        Me.cboDB10.Location = New System.Drawing.Point(95, 322)
        Me.cboDB10.Name = "cboDB10"
        Me.cboDB10.Size = New System.Drawing.Size(156, 26)
        Me.cboDB10.Sorted = True
        Me.cboDB10.TabIndex = 30
        '
        'cboMD10
        '
        Me.cboMD10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMD10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMD10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMD10.FormattingEnabled = True
        Me.cboMD10.Location = New System.Drawing.Point(303, 322)
        Me.cboMD10.Name = "cboMD10"
        Me.cboMD10.Size = New System.Drawing.Size(157, 26)
        Me.cboMD10.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(257, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 20)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(257, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 20)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "="
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(257, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 20)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "="
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(257, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 20)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "="
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(257, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 20)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "="
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(257, 207)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 20)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "="
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(257, 236)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "="
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(257, 265)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 20)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "="
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(257, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "="
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(257, 323)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 20)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "="
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnTitle, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.11494!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.88506!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(652, 441)
        Me.TableLayoutPanel3.TabIndex = 12
        '
        'btnTitle
        '
        Me.btnTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTitle.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnTitle.FlatAppearance.BorderSize = 0
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Image = My.Resources.Resources.Stop_2
        Me.btnTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTitle.Location = New System.Drawing.Point(9, 9)
        Me.btnTitle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 0)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(634, 37)
        Me.btnTitle.TabIndex = 7
        Me.btnTitle.Text = "Lookup Assignment Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'frmLookupSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(665, 453)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLookupSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmLookupSettings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tlpWorkArea.ResumeLayout(False)
        Me.tlpWorkArea.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboSource As System.Windows.Forms.ComboBox
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tlpWorkArea As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboDB01 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD01 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB02 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD02 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB03 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD03 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB05 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD05 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB06 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD06 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB07 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD07 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB08 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD08 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB09 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD09 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMD10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
