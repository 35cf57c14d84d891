<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkflow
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
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.btnTitle = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.tlpWorkArea = New System.Windows.Forms.TableLayoutPanel
        Me.cboMed9 = New System.Windows.Forms.ComboBox
        Me.cboHigh9 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.cboHigh6 = New System.Windows.Forms.ComboBox
        Me.cboHigh7 = New System.Windows.Forms.ComboBox
        Me.cboHigh8 = New System.Windows.Forms.ComboBox
        Me.cboMed6 = New System.Windows.Forms.ComboBox
        Me.cboMed7 = New System.Windows.Forms.ComboBox
        Me.cboMed8 = New System.Windows.Forms.ComboBox
        Me.cboLow6 = New System.Windows.Forms.ComboBox
        Me.cboLow7 = New System.Windows.Forms.ComboBox
        Me.cboLow8 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboHigh1 = New System.Windows.Forms.ComboBox
        Me.cboHigh2 = New System.Windows.Forms.ComboBox
        Me.cboHigh3 = New System.Windows.Forms.ComboBox
        Me.cboMed3 = New System.Windows.Forms.ComboBox
        Me.cboMed2 = New System.Windows.Forms.ComboBox
        Me.cboMed1 = New System.Windows.Forms.ComboBox
        Me.cboLow1 = New System.Windows.Forms.ComboBox
        Me.cboLow2 = New System.Windows.Forms.ComboBox
        Me.cboLow3 = New System.Windows.Forms.ComboBox
        Me.cboColor1 = New System.Windows.Forms.ComboBox
        Me.cboColor2 = New System.Windows.Forms.ComboBox
        Me.cboColor3 = New System.Windows.Forms.ComboBox
        Me.lblHigh = New System.Windows.Forms.Label
        Me.lblMed = New System.Windows.Forms.Label
        Me.lblLow = New System.Windows.Forms.Label
        Me.lblColor = New System.Windows.Forms.Label
        Me.lbl6 = New System.Windows.Forms.Label
        Me.lbl7 = New System.Windows.Forms.Label
        Me.lbl8 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.cboHigh5 = New System.Windows.Forms.ComboBox
        Me.cboMed5 = New System.Windows.Forms.ComboBox
        Me.cboLow5 = New System.Windows.Forms.ComboBox
        Me.cboColor5 = New System.Windows.Forms.ComboBox
        Me.cboHigh4 = New System.Windows.Forms.ComboBox
        Me.cboMed4 = New System.Windows.Forms.ComboBox
        Me.cboLow4 = New System.Windows.Forms.ComboBox
        Me.cboColor4 = New System.Windows.Forms.ComboBox
        Me.cboLow9 = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tlpWorkArea.SuspendLayout()
        Me.SuspendLayout()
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
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.836065!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.16393!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(701, 494)
        Me.TableLayoutPanel3.TabIndex = 13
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
        Me.btnTitle.Size = New System.Drawing.Size(683, 41)
        Me.btnTitle.TabIndex = 7
        Me.btnTitle.Text = "Workflow / Rights Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpWorkArea, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 50)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(695, 441)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 0, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(150, 429)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.Save
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 79)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Tag = "Save"
        Me.Button1.Text = "Save"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.Help_1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(3, 343)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 83)
        Me.Button2.TabIndex = 6
        Me.Button2.TabStop = False
        Me.Button2.Tag = "Help"
        Me.Button2.Text = "Help"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'tlpWorkArea
        '
        Me.tlpWorkArea.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWorkArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpWorkArea.ColumnCount = 5
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.26871!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.68477!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.01551!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.01551!))
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.01551!))
        Me.tlpWorkArea.Controls.Add(Me.cboMed9, 2, 11)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh9, 1, 11)
        Me.tlpWorkArea.Controls.Add(Me.Label9, 3, 10)
        Me.tlpWorkArea.Controls.Add(Me.Label8, 2, 10)
        Me.tlpWorkArea.Controls.Add(Me.Label7, 1, 10)
        Me.tlpWorkArea.Controls.Add(Me.Label6, 0, 10)
        Me.tlpWorkArea.Controls.Add(Me.Label2, 0, 6)
        Me.tlpWorkArea.Controls.Add(Me.Label1, 0, 0)
        Me.tlpWorkArea.Controls.Add(Me.CheckBox1, 0, 1)
        Me.tlpWorkArea.Controls.Add(Me.CheckBox2, 0, 2)
        Me.tlpWorkArea.Controls.Add(Me.CheckBox3, 0, 3)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh6, 1, 7)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh7, 1, 8)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh8, 1, 9)
        Me.tlpWorkArea.Controls.Add(Me.cboMed6, 2, 7)
        Me.tlpWorkArea.Controls.Add(Me.cboMed7, 2, 8)
        Me.tlpWorkArea.Controls.Add(Me.cboMed8, 2, 9)
        Me.tlpWorkArea.Controls.Add(Me.cboLow6, 3, 7)
        Me.tlpWorkArea.Controls.Add(Me.cboLow7, 3, 8)
        Me.tlpWorkArea.Controls.Add(Me.cboLow8, 3, 9)
        Me.tlpWorkArea.Controls.Add(Me.Label3, 1, 6)
        Me.tlpWorkArea.Controls.Add(Me.Label4, 2, 6)
        Me.tlpWorkArea.Controls.Add(Me.Label5, 3, 6)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh1, 1, 1)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh2, 1, 2)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh3, 1, 3)
        Me.tlpWorkArea.Controls.Add(Me.cboMed3, 2, 3)
        Me.tlpWorkArea.Controls.Add(Me.cboMed2, 2, 2)
        Me.tlpWorkArea.Controls.Add(Me.cboMed1, 2, 1)
        Me.tlpWorkArea.Controls.Add(Me.cboLow1, 3, 1)
        Me.tlpWorkArea.Controls.Add(Me.cboLow2, 3, 2)
        Me.tlpWorkArea.Controls.Add(Me.cboLow3, 3, 3)
        Me.tlpWorkArea.Controls.Add(Me.cboColor1, 4, 1)
        Me.tlpWorkArea.Controls.Add(Me.cboColor2, 4, 2)
        Me.tlpWorkArea.Controls.Add(Me.cboColor3, 4, 3)
        Me.tlpWorkArea.Controls.Add(Me.lblHigh, 1, 0)
        Me.tlpWorkArea.Controls.Add(Me.lblMed, 2, 0)
        Me.tlpWorkArea.Controls.Add(Me.lblLow, 3, 0)
        Me.tlpWorkArea.Controls.Add(Me.lblColor, 4, 0)
        Me.tlpWorkArea.Controls.Add(Me.lbl6, 0, 7)
        Me.tlpWorkArea.Controls.Add(Me.lbl7, 0, 8)
        Me.tlpWorkArea.Controls.Add(Me.lbl8, 0, 9)
        Me.tlpWorkArea.Controls.Add(Me.CheckBox5, 0, 5)
        Me.tlpWorkArea.Controls.Add(Me.CheckBox4, 0, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh5, 1, 5)
        Me.tlpWorkArea.Controls.Add(Me.cboMed5, 2, 5)
        Me.tlpWorkArea.Controls.Add(Me.cboLow5, 3, 5)
        Me.tlpWorkArea.Controls.Add(Me.cboColor5, 4, 5)
        Me.tlpWorkArea.Controls.Add(Me.cboHigh4, 1, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboMed4, 2, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboLow4, 3, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboColor4, 4, 4)
        Me.tlpWorkArea.Controls.Add(Me.cboLow9, 3, 11)
        Me.tlpWorkArea.Location = New System.Drawing.Point(162, 6)
        Me.tlpWorkArea.Margin = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.tlpWorkArea.Name = "tlpWorkArea"
        Me.tlpWorkArea.RowCount = 12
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
        Me.tlpWorkArea.Size = New System.Drawing.Size(527, 429)
        Me.tlpWorkArea.TabIndex = 1
        '
        'cboMed9
        '
        Me.cboMed9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed9.FormattingEnabled = True
        Me.cboMed9.Items.AddRange(New Object() {"(None)", "5 Minutes", "10 Minutes", "15 Minutes", "30 Minutes", "45 Minutes", "60 Minutes"})
        Me.cboMed9.Location = New System.Drawing.Point(228, 395)
        Me.cboMed9.Name = "cboMed9"
        Me.cboMed9.Size = New System.Drawing.Size(94, 24)
        Me.cboMed9.TabIndex = 34
        '
        'cboHigh9
        '
        Me.cboHigh9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh9.FormattingEnabled = True
        Me.cboHigh9.Items.AddRange(New Object() {"(None)", "5 Minutes", "10 Minutes", "15 Minutes", "30 Minutes", "45 Minutes", "60 Minutes"})
        Me.cboHigh9.Location = New System.Drawing.Point(130, 395)
        Me.cboHigh9.Name = "cboHigh9"
        Me.cboHigh9.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh9.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(328, 359)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 17)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "Low"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(228, 359)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 17)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "Medium"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(130, 359)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 17)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "High"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 359)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 17)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Time Out"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 219)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 17)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Rights"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Workflow"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(3, 42)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(121, 21)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "1"
        Me.CheckBox1.Text = "Create"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(3, 77)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(121, 21)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Tag = "2"
        Me.CheckBox2.Text = "Pre-Check"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(3, 112)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(121, 21)
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.Tag = "3"
        Me.CheckBox3.Text = "Print"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'cboHigh6
        '
        Me.cboHigh6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh6.FormattingEnabled = True
        Me.cboHigh6.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboHigh6.Location = New System.Drawing.Point(130, 250)
        Me.cboHigh6.Name = "cboHigh6"
        Me.cboHigh6.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh6.TabIndex = 26
        '
        'cboHigh7
        '
        Me.cboHigh7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh7.FormattingEnabled = True
        Me.cboHigh7.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboHigh7.Location = New System.Drawing.Point(130, 285)
        Me.cboHigh7.Name = "cboHigh7"
        Me.cboHigh7.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh7.TabIndex = 29
        '
        'cboHigh8
        '
        Me.cboHigh8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh8.FormattingEnabled = True
        Me.cboHigh8.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboHigh8.Location = New System.Drawing.Point(130, 320)
        Me.cboHigh8.Name = "cboHigh8"
        Me.cboHigh8.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh8.TabIndex = 32
        '
        'cboMed6
        '
        Me.cboMed6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed6.FormattingEnabled = True
        Me.cboMed6.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboMed6.Location = New System.Drawing.Point(228, 250)
        Me.cboMed6.Name = "cboMed6"
        Me.cboMed6.Size = New System.Drawing.Size(94, 24)
        Me.cboMed6.TabIndex = 27
        '
        'cboMed7
        '
        Me.cboMed7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed7.FormattingEnabled = True
        Me.cboMed7.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboMed7.Location = New System.Drawing.Point(228, 285)
        Me.cboMed7.Name = "cboMed7"
        Me.cboMed7.Size = New System.Drawing.Size(94, 24)
        Me.cboMed7.TabIndex = 30
        '
        'cboMed8
        '
        Me.cboMed8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed8.FormattingEnabled = True
        Me.cboMed8.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboMed8.Location = New System.Drawing.Point(228, 320)
        Me.cboMed8.Name = "cboMed8"
        Me.cboMed8.Size = New System.Drawing.Size(94, 24)
        Me.cboMed8.TabIndex = 33
        '
        'cboLow6
        '
        Me.cboLow6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow6.FormattingEnabled = True
        Me.cboLow6.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboLow6.Location = New System.Drawing.Point(328, 250)
        Me.cboLow6.Name = "cboLow6"
        Me.cboLow6.Size = New System.Drawing.Size(94, 24)
        Me.cboLow6.TabIndex = 28
        '
        'cboLow7
        '
        Me.cboLow7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow7.FormattingEnabled = True
        Me.cboLow7.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboLow7.Location = New System.Drawing.Point(328, 285)
        Me.cboLow7.Name = "cboLow7"
        Me.cboLow7.Size = New System.Drawing.Size(94, 24)
        Me.cboLow7.TabIndex = 31
        '
        'cboLow8
        '
        Me.cboLow8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow8.FormattingEnabled = True
        Me.cboLow8.Items.AddRange(New Object() {"Manage", "Edit", "View"})
        Me.cboLow8.Location = New System.Drawing.Point(328, 320)
        Me.cboLow8.Name = "cboLow8"
        Me.cboLow8.Size = New System.Drawing.Size(94, 24)
        Me.cboLow8.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(130, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 17)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "High"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(228, 219)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 17)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Medium"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(328, 219)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 17)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Low"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboHigh1
        '
        Me.cboHigh1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh1.Enabled = False
        Me.cboHigh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh1.FormattingEnabled = True
        Me.cboHigh1.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboHigh1.Location = New System.Drawing.Point(130, 40)
        Me.cboHigh1.Name = "cboHigh1"
        Me.cboHigh1.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh1.TabIndex = 2
        '
        'cboHigh2
        '
        Me.cboHigh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh2.Enabled = False
        Me.cboHigh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh2.FormattingEnabled = True
        Me.cboHigh2.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboHigh2.Location = New System.Drawing.Point(130, 75)
        Me.cboHigh2.Name = "cboHigh2"
        Me.cboHigh2.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh2.TabIndex = 7
        '
        'cboHigh3
        '
        Me.cboHigh3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh3.Enabled = False
        Me.cboHigh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh3.FormattingEnabled = True
        Me.cboHigh3.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboHigh3.Location = New System.Drawing.Point(130, 110)
        Me.cboHigh3.Name = "cboHigh3"
        Me.cboHigh3.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh3.TabIndex = 12
        '
        'cboMed3
        '
        Me.cboMed3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed3.Enabled = False
        Me.cboMed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed3.FormattingEnabled = True
        Me.cboMed3.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboMed3.Location = New System.Drawing.Point(228, 110)
        Me.cboMed3.Name = "cboMed3"
        Me.cboMed3.Size = New System.Drawing.Size(94, 24)
        Me.cboMed3.TabIndex = 13
        '
        'cboMed2
        '
        Me.cboMed2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed2.Enabled = False
        Me.cboMed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed2.FormattingEnabled = True
        Me.cboMed2.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboMed2.Location = New System.Drawing.Point(228, 75)
        Me.cboMed2.Name = "cboMed2"
        Me.cboMed2.Size = New System.Drawing.Size(94, 24)
        Me.cboMed2.TabIndex = 8
        '
        'cboMed1
        '
        Me.cboMed1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed1.Enabled = False
        Me.cboMed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed1.FormattingEnabled = True
        Me.cboMed1.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboMed1.Location = New System.Drawing.Point(228, 40)
        Me.cboMed1.Name = "cboMed1"
        Me.cboMed1.Size = New System.Drawing.Size(94, 24)
        Me.cboMed1.TabIndex = 3
        '
        'cboLow1
        '
        Me.cboLow1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow1.Enabled = False
        Me.cboLow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow1.FormattingEnabled = True
        Me.cboLow1.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboLow1.Location = New System.Drawing.Point(328, 40)
        Me.cboLow1.Name = "cboLow1"
        Me.cboLow1.Size = New System.Drawing.Size(94, 24)
        Me.cboLow1.TabIndex = 4
        '
        'cboLow2
        '
        Me.cboLow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow2.Enabled = False
        Me.cboLow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow2.FormattingEnabled = True
        Me.cboLow2.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboLow2.Location = New System.Drawing.Point(328, 75)
        Me.cboLow2.Name = "cboLow2"
        Me.cboLow2.Size = New System.Drawing.Size(94, 24)
        Me.cboLow2.TabIndex = 9
        '
        'cboLow3
        '
        Me.cboLow3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow3.Enabled = False
        Me.cboLow3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow3.FormattingEnabled = True
        Me.cboLow3.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboLow3.Location = New System.Drawing.Point(328, 110)
        Me.cboLow3.Name = "cboLow3"
        Me.cboLow3.Size = New System.Drawing.Size(94, 24)
        Me.cboLow3.TabIndex = 14
        '
        'cboColor1
        '
        Me.cboColor1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboColor1.BackColor = System.Drawing.Color.White
        Me.cboColor1.DropDownWidth = 70
        Me.cboColor1.Enabled = False
        Me.cboColor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColor1.FormattingEnabled = True
        Me.cboColor1.Location = New System.Drawing.Point(428, 40)
        Me.cboColor1.Name = "cboColor1"
        Me.cboColor1.Size = New System.Drawing.Size(96, 24)
        Me.cboColor1.Sorted = True
        Me.cboColor1.TabIndex = 5
        '
        'cboColor2
        '
        Me.cboColor2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboColor2.BackColor = System.Drawing.Color.White
        Me.cboColor2.DropDownWidth = 70
        Me.cboColor2.Enabled = False
        Me.cboColor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColor2.FormattingEnabled = True
        Me.cboColor2.Location = New System.Drawing.Point(428, 75)
        Me.cboColor2.Name = "cboColor2"
        Me.cboColor2.Size = New System.Drawing.Size(96, 24)
        Me.cboColor2.Sorted = True
        Me.cboColor2.TabIndex = 0
        '
        'cboColor3
        '
        Me.cboColor3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboColor3.BackColor = System.Drawing.Color.White
        Me.cboColor3.DropDownWidth = 70
        Me.cboColor3.Enabled = False
        Me.cboColor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColor3.FormattingEnabled = True
        Me.cboColor3.Location = New System.Drawing.Point(428, 110)
        Me.cboColor3.Name = "cboColor3"
        Me.cboColor3.Size = New System.Drawing.Size(96, 24)
        Me.cboColor3.Sorted = True
        Me.cboColor3.TabIndex = 15
        '
        'lblHigh
        '
        Me.lblHigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHigh.AutoSize = True
        Me.lblHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHigh.Location = New System.Drawing.Point(130, 9)
        Me.lblHigh.Name = "lblHigh"
        Me.lblHigh.Size = New System.Drawing.Size(92, 17)
        Me.lblHigh.TabIndex = 24
        Me.lblHigh.Text = "High"
        Me.lblHigh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMed
        '
        Me.lblMed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMed.AutoSize = True
        Me.lblMed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMed.Location = New System.Drawing.Point(228, 9)
        Me.lblMed.Name = "lblMed"
        Me.lblMed.Size = New System.Drawing.Size(94, 17)
        Me.lblMed.TabIndex = 25
        Me.lblMed.Text = "Medium"
        Me.lblMed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLow
        '
        Me.lblLow.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLow.AutoSize = True
        Me.lblLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLow.Location = New System.Drawing.Point(328, 9)
        Me.lblLow.Name = "lblLow"
        Me.lblLow.Size = New System.Drawing.Size(94, 17)
        Me.lblLow.TabIndex = 26
        Me.lblLow.Text = "Low"
        Me.lblLow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor
        '
        Me.lblColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColor.AutoSize = True
        Me.lblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.Location = New System.Drawing.Point(428, 9)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(96, 17)
        Me.lblColor.TabIndex = 55
        Me.lblColor.Text = "Color"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6
        '
        Me.lbl6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(3, 254)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(121, 17)
        Me.lbl6.TabIndex = 73
        Me.lbl6.Text = "Formulary"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl7
        '
        Me.lbl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(3, 289)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(121, 17)
        Me.lbl7.TabIndex = 74
        Me.lbl7.Text = "Data Fields"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl8
        '
        Me.lbl8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl8.AutoSize = True
        Me.lbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(3, 324)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(121, 17)
        Me.lbl8.TabIndex = 75
        Me.lbl8.Text = "Label Pattern"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox5
        '
        Me.CheckBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(3, 182)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(121, 21)
        Me.CheckBox5.TabIndex = 21
        Me.CheckBox5.Tag = "5"
        Me.CheckBox5.Text = "Report"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(3, 147)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(121, 21)
        Me.CheckBox4.TabIndex = 16
        Me.CheckBox4.Tag = "4"
        Me.CheckBox4.Text = "Post-Check"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'cboHigh5
        '
        Me.cboHigh5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh5.Enabled = False
        Me.cboHigh5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh5.FormattingEnabled = True
        Me.cboHigh5.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboHigh5.Location = New System.Drawing.Point(130, 180)
        Me.cboHigh5.Name = "cboHigh5"
        Me.cboHigh5.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh5.TabIndex = 22
        '
        'cboMed5
        '
        Me.cboMed5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed5.Enabled = False
        Me.cboMed5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed5.FormattingEnabled = True
        Me.cboMed5.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboMed5.Location = New System.Drawing.Point(228, 180)
        Me.cboMed5.Name = "cboMed5"
        Me.cboMed5.Size = New System.Drawing.Size(94, 24)
        Me.cboMed5.TabIndex = 23
        '
        'cboLow5
        '
        Me.cboLow5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow5.Enabled = False
        Me.cboLow5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow5.FormattingEnabled = True
        Me.cboLow5.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboLow5.Location = New System.Drawing.Point(328, 180)
        Me.cboLow5.Name = "cboLow5"
        Me.cboLow5.Size = New System.Drawing.Size(94, 24)
        Me.cboLow5.TabIndex = 24
        '
        'cboColor5
        '
        Me.cboColor5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboColor5.BackColor = System.Drawing.Color.White
        Me.cboColor5.DropDownWidth = 70
        Me.cboColor5.Enabled = False
        Me.cboColor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColor5.FormattingEnabled = True
        Me.cboColor5.Location = New System.Drawing.Point(428, 180)
        Me.cboColor5.Name = "cboColor5"
        Me.cboColor5.Size = New System.Drawing.Size(96, 24)
        Me.cboColor5.Sorted = True
        Me.cboColor5.TabIndex = 25
        '
        'cboHigh4
        '
        Me.cboHigh4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHigh4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHigh4.Enabled = False
        Me.cboHigh4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHigh4.FormattingEnabled = True
        Me.cboHigh4.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboHigh4.Location = New System.Drawing.Point(130, 145)
        Me.cboHigh4.Name = "cboHigh4"
        Me.cboHigh4.Size = New System.Drawing.Size(92, 24)
        Me.cboHigh4.TabIndex = 17
        '
        'cboMed4
        '
        Me.cboMed4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMed4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMed4.Enabled = False
        Me.cboMed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMed4.FormattingEnabled = True
        Me.cboMed4.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboMed4.Location = New System.Drawing.Point(228, 145)
        Me.cboMed4.Name = "cboMed4"
        Me.cboMed4.Size = New System.Drawing.Size(94, 24)
        Me.cboMed4.TabIndex = 18
        '
        'cboLow4
        '
        Me.cboLow4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow4.Enabled = False
        Me.cboLow4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow4.FormattingEnabled = True
        Me.cboLow4.Items.AddRange(New Object() {"Allowed", "Required", "Denied"})
        Me.cboLow4.Location = New System.Drawing.Point(328, 145)
        Me.cboLow4.Name = "cboLow4"
        Me.cboLow4.Size = New System.Drawing.Size(94, 24)
        Me.cboLow4.TabIndex = 19
        '
        'cboColor4
        '
        Me.cboColor4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboColor4.BackColor = System.Drawing.Color.White
        Me.cboColor4.DropDownWidth = 70
        Me.cboColor4.Enabled = False
        Me.cboColor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColor4.FormattingEnabled = True
        Me.cboColor4.Location = New System.Drawing.Point(428, 145)
        Me.cboColor4.Name = "cboColor4"
        Me.cboColor4.Size = New System.Drawing.Size(96, 24)
        Me.cboColor4.Sorted = True
        Me.cboColor4.TabIndex = 20
        '
        'cboLow9
        '
        Me.cboLow9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLow9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLow9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLow9.FormattingEnabled = True
        Me.cboLow9.Items.AddRange(New Object() {"(None)", "5 Minutes", "10 Minutes", "15 Minutes", "30 Minutes", "45 Minutes", "60 Minutes"})
        Me.cboLow9.Location = New System.Drawing.Point(328, 395)
        Me.cboLow9.Name = "cboLow9"
        Me.cboLow9.Size = New System.Drawing.Size(94, 24)
        Me.cboLow9.TabIndex = 76
        '
        'frmWorkflow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(713, 506)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWorkflow"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmWorkflow"
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tlpWorkArea.ResumeLayout(False)
        Me.tlpWorkArea.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tlpWorkArea As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cboMed1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHigh As System.Windows.Forms.Label
    Friend WithEvents lblMed As System.Windows.Forms.Label
    Friend WithEvents lblLow As System.Windows.Forms.Label
    Friend WithEvents cboHigh1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHigh2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHigh3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHigh4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHigh5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents cboColor1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboHigh6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHigh7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHigh8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMed8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboHigh9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboMed9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLow9 As System.Windows.Forms.ComboBox
End Class
