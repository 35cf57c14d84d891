<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarCodeEdit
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboBarCodes = New System.Windows.Forms.ComboBox
        Me.lblDataField = New System.Windows.Forms.Label
        Me.cboField1 = New System.Windows.Forms.ComboBox
        Me.cboField2 = New System.Windows.Forms.ComboBox
        Me.cboField3 = New System.Windows.Forms.ComboBox
        Me.cboField4 = New System.Windows.Forms.ComboBox
        Me.cboField5 = New System.Windows.Forms.ComboBox
        Me.cboField6 = New System.Windows.Forms.ComboBox
        Me.lblAI = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnTitle = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.tlpWorkArea = New System.Windows.Forms.TableLayoutPanel
        Me.tlpDetail = New System.Windows.Forms.TableLayoutPanel
        Me.cboAI7 = New System.Windows.Forms.ComboBox
        Me.cboField7 = New System.Windows.Forms.ComboBox
        Me.cboAI6 = New System.Windows.Forms.ComboBox
        Me.cboAI5 = New System.Windows.Forms.ComboBox
        Me.cboAI4 = New System.Windows.Forms.ComboBox
        Me.cboAI3 = New System.Windows.Forms.ComboBox
        Me.cboAI2 = New System.Windows.Forms.ComboBox
        Me.cboAI1 = New System.Windows.Forms.ComboBox
        Me.lbl7th = New System.Windows.Forms.Label
        Me.lbl6th = New System.Windows.Forms.Label
        Me.lbl5th = New System.Windows.Forms.Label
        Me.lbl4th = New System.Windows.Forms.Label
        Me.lbl3rd = New System.Windows.Forms.Label
        Me.lbl2nd = New System.Windows.Forms.Label
        Me.lbl1st = New System.Windows.Forms.Label
        Me.rdbNo = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboDataField = New System.Windows.Forms.ComboBox
        Me.chkLabel4 = New System.Windows.Forms.CheckBox
        Me.chkLabel3 = New System.Windows.Forms.CheckBox
        Me.chkLabel2 = New System.Windows.Forms.CheckBox
        Me.chkLabel1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdbYes = New System.Windows.Forms.RadioButton
        Me.chkLog2 = New System.Windows.Forms.CheckBox
        Me.chkLog1 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tlpWorkArea.SuspendLayout()
        Me.tlpDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 27)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "1. Bar Code Type:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBarCodes
        '
        Me.cboBarCodes.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBarCodes.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboBarCodes, 3)
        Me.cboBarCodes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarCodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarCodes.ForeColor = System.Drawing.Color.Black
        Me.cboBarCodes.FormattingEnabled = True
        Me.cboBarCodes.Location = New System.Drawing.Point(259, 3)
        Me.cboBarCodes.Name = "cboBarCodes"
        Me.cboBarCodes.Size = New System.Drawing.Size(307, 24)
        Me.cboBarCodes.TabIndex = 3
        '
        'lblDataField
        '
        Me.lblDataField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblDataField.AutoSize = True
        Me.tlpDetail.SetColumnSpan(Me.lblDataField, 2)
        Me.lblDataField.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataField.Location = New System.Drawing.Point(259, 280)
        Me.lblDataField.Name = "lblDataField"
        Me.lblDataField.Size = New System.Drawing.Size(150, 27)
        Me.lblDataField.TabIndex = 4
        Me.lblDataField.Text = "Data Field"
        Me.lblDataField.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDataField.Visible = False
        '
        'cboField1
        '
        Me.cboField1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField1.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField1, 2)
        Me.cboField1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField1.DropDownWidth = 200
        Me.cboField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField1.ForeColor = System.Drawing.Color.Black
        Me.cboField1.FormattingEnabled = True
        Me.cboField1.Location = New System.Drawing.Point(259, 310)
        Me.cboField1.Name = "cboField1"
        Me.cboField1.Size = New System.Drawing.Size(150, 24)
        Me.cboField1.TabIndex = 12
        Me.cboField1.Visible = False
        '
        'cboField2
        '
        Me.cboField2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField2.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField2, 2)
        Me.cboField2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField2.DropDownWidth = 200
        Me.cboField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField2.ForeColor = System.Drawing.Color.Black
        Me.cboField2.FormattingEnabled = True
        Me.cboField2.Location = New System.Drawing.Point(259, 337)
        Me.cboField2.Name = "cboField2"
        Me.cboField2.Size = New System.Drawing.Size(150, 24)
        Me.cboField2.TabIndex = 13
        Me.cboField2.Visible = False
        '
        'cboField3
        '
        Me.cboField3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField3.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField3, 2)
        Me.cboField3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField3.DropDownWidth = 200
        Me.cboField3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField3.ForeColor = System.Drawing.Color.Black
        Me.cboField3.FormattingEnabled = True
        Me.cboField3.Location = New System.Drawing.Point(259, 364)
        Me.cboField3.Name = "cboField3"
        Me.cboField3.Size = New System.Drawing.Size(150, 24)
        Me.cboField3.TabIndex = 14
        Me.cboField3.Visible = False
        '
        'cboField4
        '
        Me.cboField4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField4.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField4, 2)
        Me.cboField4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField4.DropDownWidth = 200
        Me.cboField4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField4.ForeColor = System.Drawing.Color.Black
        Me.cboField4.FormattingEnabled = True
        Me.cboField4.Location = New System.Drawing.Point(259, 391)
        Me.cboField4.Name = "cboField4"
        Me.cboField4.Size = New System.Drawing.Size(150, 24)
        Me.cboField4.TabIndex = 15
        Me.cboField4.Visible = False
        '
        'cboField5
        '
        Me.cboField5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField5.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField5, 2)
        Me.cboField5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField5.DropDownWidth = 200
        Me.cboField5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField5.ForeColor = System.Drawing.Color.Black
        Me.cboField5.FormattingEnabled = True
        Me.cboField5.Location = New System.Drawing.Point(259, 418)
        Me.cboField5.Name = "cboField5"
        Me.cboField5.Size = New System.Drawing.Size(150, 24)
        Me.cboField5.TabIndex = 16
        Me.cboField5.Visible = False
        '
        'cboField6
        '
        Me.cboField6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField6.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField6, 2)
        Me.cboField6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField6.DropDownWidth = 200
        Me.cboField6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField6.ForeColor = System.Drawing.Color.Black
        Me.cboField6.FormattingEnabled = True
        Me.cboField6.Location = New System.Drawing.Point(259, 445)
        Me.cboField6.Name = "cboField6"
        Me.cboField6.Size = New System.Drawing.Size(150, 24)
        Me.cboField6.TabIndex = 17
        Me.cboField6.Visible = False
        '
        'lblAI
        '
        Me.lblAI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblAI.AutoSize = True
        Me.lblAI.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI.Location = New System.Drawing.Point(415, 280)
        Me.lblAI.Name = "lblAI"
        Me.lblAI.Size = New System.Drawing.Size(151, 27)
        Me.lblAI.TabIndex = 28
        Me.lblAI.Text = "Application Identifier"
        Me.lblAI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAI.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.490741!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.50926!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(749, 571)
        Me.TableLayoutPanel1.TabIndex = 30
        '
        'btnTitle
        '
        Me.btnTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTitle.FlatAppearance.BorderSize = 0
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Image = My.Resources.Resources.Stop_2
        Me.btnTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTitle.Location = New System.Drawing.Point(6, 6)
        Me.btnTitle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 0)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(737, 48)
        Me.btnTitle.TabIndex = 26
        Me.btnTitle.Text = "Bar Code Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tlpWorkArea, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 54)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(749, 517)
        Me.TableLayoutPanel2.TabIndex = 27
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Button9, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Button6, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button5, 0, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(162, 505)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Button9
        '
        Me.Button9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Image = My.Resources.Resources.Tech_Support
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(3, 306)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(156, 95)
        Me.Button9.TabIndex = 31
        Me.Button9.TabStop = False
        Me.Button9.Tag = "ShowMe"
        Me.Button9.Text = "Show Me!"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.Help_1
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(3, 407)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(156, 95)
        Me.Button6.TabIndex = 7
        Me.Button6.TabStop = False
        Me.Button6.Tag = "Help"
        Me.Button6.Text = "Help"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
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
        Me.Button1.Size = New System.Drawing.Size(156, 95)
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
        Me.Button5.Location = New System.Drawing.Point(3, 205)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(156, 95)
        Me.Button5.TabIndex = 5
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
        Me.tlpWorkArea.ColumnCount = 1
        Me.tlpWorkArea.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 541.0!))
        Me.tlpWorkArea.Controls.Add(Me.tlpDetail, 0, 0)
        Me.tlpWorkArea.Location = New System.Drawing.Point(174, 6)
        Me.tlpWorkArea.Margin = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.tlpWorkArea.Name = "tlpWorkArea"
        Me.tlpWorkArea.RowCount = 1
        Me.tlpWorkArea.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpWorkArea.Size = New System.Drawing.Size(569, 505)
        Me.tlpWorkArea.TabIndex = 2
        '
        'tlpDetail
        '
        Me.tlpDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tlpDetail.ColumnCount = 4
        Me.tlpDetail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.tlpDetail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.75!))
        Me.tlpDetail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.75!))
        Me.tlpDetail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.5!))
        Me.tlpDetail.Controls.Add(Me.Label2, 0, 0)
        Me.tlpDetail.Controls.Add(Me.cboBarCodes, 1, 0)
        Me.tlpDetail.Controls.Add(Me.cboAI7, 3, 19)
        Me.tlpDetail.Controls.Add(Me.cboField7, 1, 19)
        Me.tlpDetail.Controls.Add(Me.cboField6, 1, 18)
        Me.tlpDetail.Controls.Add(Me.cboAI6, 3, 18)
        Me.tlpDetail.Controls.Add(Me.cboField5, 1, 17)
        Me.tlpDetail.Controls.Add(Me.cboField4, 1, 16)
        Me.tlpDetail.Controls.Add(Me.cboField3, 1, 15)
        Me.tlpDetail.Controls.Add(Me.cboField2, 1, 14)
        Me.tlpDetail.Controls.Add(Me.cboField1, 1, 13)
        Me.tlpDetail.Controls.Add(Me.cboAI5, 3, 17)
        Me.tlpDetail.Controls.Add(Me.cboAI4, 3, 16)
        Me.tlpDetail.Controls.Add(Me.cboAI3, 3, 15)
        Me.tlpDetail.Controls.Add(Me.cboAI2, 3, 14)
        Me.tlpDetail.Controls.Add(Me.cboAI1, 3, 13)
        Me.tlpDetail.Controls.Add(Me.lbl7th, 0, 19)
        Me.tlpDetail.Controls.Add(Me.lbl6th, 0, 18)
        Me.tlpDetail.Controls.Add(Me.lbl5th, 0, 17)
        Me.tlpDetail.Controls.Add(Me.lbl4th, 0, 16)
        Me.tlpDetail.Controls.Add(Me.lbl3rd, 0, 15)
        Me.tlpDetail.Controls.Add(Me.lbl2nd, 0, 14)
        Me.tlpDetail.Controls.Add(Me.lbl1st, 0, 13)
        Me.tlpDetail.Controls.Add(Me.lblDataField, 1, 12)
        Me.tlpDetail.Controls.Add(Me.lblAI, 3, 12)
        Me.tlpDetail.Controls.Add(Me.rdbNo, 1, 10)
        Me.tlpDetail.Controls.Add(Me.Label15, 0, 10)
        Me.tlpDetail.Controls.Add(Me.Label14, 0, 9)
        Me.tlpDetail.Controls.Add(Me.Label13, 0, 7)
        Me.tlpDetail.Controls.Add(Me.cboDataField, 1, 7)
        Me.tlpDetail.Controls.Add(Me.chkLabel4, 1, 5)
        Me.tlpDetail.Controls.Add(Me.chkLabel3, 1, 4)
        Me.tlpDetail.Controls.Add(Me.chkLabel2, 1, 3)
        Me.tlpDetail.Controls.Add(Me.chkLabel1, 1, 2)
        Me.tlpDetail.Controls.Add(Me.Label1, 0, 2)
        Me.tlpDetail.Controls.Add(Me.rdbYes, 2, 10)
        Me.tlpDetail.Controls.Add(Me.chkLog2, 2, 3)
        Me.tlpDetail.Controls.Add(Me.chkLog1, 2, 2)
        Me.tlpDetail.Location = New System.Drawing.Point(0, 0)
        Me.tlpDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpDetail.Name = "tlpDetail"
        Me.tlpDetail.RowCount = 20
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.260869!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.260869!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.260869!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.260869!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.434782!))
        Me.tlpDetail.Size = New System.Drawing.Size(569, 505)
        Me.tlpDetail.TabIndex = 4
        '
        'cboAI7
        '
        Me.cboAI7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI7.BackColor = System.Drawing.Color.White
        Me.cboAI7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI7.DropDownWidth = 200
        Me.cboAI7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI7.ForeColor = System.Drawing.Color.Black
        Me.cboAI7.FormattingEnabled = True
        Me.cboAI7.Location = New System.Drawing.Point(415, 475)
        Me.cboAI7.Name = "cboAI7"
        Me.cboAI7.Size = New System.Drawing.Size(151, 24)
        Me.cboAI7.TabIndex = 25
        Me.cboAI7.Visible = False
        '
        'cboField7
        '
        Me.cboField7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboField7.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboField7, 2)
        Me.cboField7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField7.DropDownWidth = 200
        Me.cboField7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField7.ForeColor = System.Drawing.Color.Black
        Me.cboField7.FormattingEnabled = True
        Me.cboField7.Location = New System.Drawing.Point(259, 475)
        Me.cboField7.Name = "cboField7"
        Me.cboField7.Size = New System.Drawing.Size(150, 24)
        Me.cboField7.TabIndex = 18
        Me.cboField7.Visible = False
        '
        'cboAI6
        '
        Me.cboAI6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI6.BackColor = System.Drawing.Color.White
        Me.cboAI6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI6.DropDownWidth = 200
        Me.cboAI6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI6.ForeColor = System.Drawing.Color.Black
        Me.cboAI6.FormattingEnabled = True
        Me.cboAI6.Location = New System.Drawing.Point(415, 445)
        Me.cboAI6.Name = "cboAI6"
        Me.cboAI6.Size = New System.Drawing.Size(151, 24)
        Me.cboAI6.TabIndex = 24
        Me.cboAI6.Visible = False
        '
        'cboAI5
        '
        Me.cboAI5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI5.BackColor = System.Drawing.Color.White
        Me.cboAI5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI5.DropDownWidth = 200
        Me.cboAI5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI5.ForeColor = System.Drawing.Color.Black
        Me.cboAI5.FormattingEnabled = True
        Me.cboAI5.Location = New System.Drawing.Point(415, 418)
        Me.cboAI5.Name = "cboAI5"
        Me.cboAI5.Size = New System.Drawing.Size(151, 24)
        Me.cboAI5.TabIndex = 23
        Me.cboAI5.Visible = False
        '
        'cboAI4
        '
        Me.cboAI4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI4.BackColor = System.Drawing.Color.White
        Me.cboAI4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI4.DropDownWidth = 200
        Me.cboAI4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI4.ForeColor = System.Drawing.Color.Black
        Me.cboAI4.FormattingEnabled = True
        Me.cboAI4.Location = New System.Drawing.Point(415, 391)
        Me.cboAI4.Name = "cboAI4"
        Me.cboAI4.Size = New System.Drawing.Size(151, 24)
        Me.cboAI4.TabIndex = 22
        Me.cboAI4.Visible = False
        '
        'cboAI3
        '
        Me.cboAI3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI3.BackColor = System.Drawing.Color.White
        Me.cboAI3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI3.DropDownWidth = 200
        Me.cboAI3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI3.ForeColor = System.Drawing.Color.Black
        Me.cboAI3.FormattingEnabled = True
        Me.cboAI3.Location = New System.Drawing.Point(415, 364)
        Me.cboAI3.Name = "cboAI3"
        Me.cboAI3.Size = New System.Drawing.Size(151, 24)
        Me.cboAI3.TabIndex = 21
        Me.cboAI3.Visible = False
        '
        'cboAI2
        '
        Me.cboAI2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI2.BackColor = System.Drawing.Color.White
        Me.cboAI2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI2.DropDownWidth = 200
        Me.cboAI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI2.ForeColor = System.Drawing.Color.Black
        Me.cboAI2.FormattingEnabled = True
        Me.cboAI2.Location = New System.Drawing.Point(415, 337)
        Me.cboAI2.Name = "cboAI2"
        Me.cboAI2.Size = New System.Drawing.Size(151, 24)
        Me.cboAI2.TabIndex = 20
        Me.cboAI2.Visible = False
        '
        'cboAI1
        '
        Me.cboAI1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAI1.BackColor = System.Drawing.Color.White
        Me.cboAI1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAI1.DropDownWidth = 200
        Me.cboAI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAI1.ForeColor = System.Drawing.Color.Black
        Me.cboAI1.FormattingEnabled = True
        Me.cboAI1.Location = New System.Drawing.Point(415, 310)
        Me.cboAI1.Name = "cboAI1"
        Me.cboAI1.Size = New System.Drawing.Size(151, 24)
        Me.cboAI1.TabIndex = 19
        Me.cboAI1.Visible = False
        '
        'lbl7th
        '
        Me.lbl7th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl7th.AutoSize = True
        Me.lbl7th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7th.Location = New System.Drawing.Point(3, 469)
        Me.lbl7th.Name = "lbl7th"
        Me.lbl7th.Size = New System.Drawing.Size(250, 36)
        Me.lbl7th.TabIndex = 36
        Me.lbl7th.Text = "7th Item in Bar Code"
        Me.lbl7th.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl7th.Visible = False
        '
        'lbl6th
        '
        Me.lbl6th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl6th.AutoSize = True
        Me.lbl6th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6th.Location = New System.Drawing.Point(3, 442)
        Me.lbl6th.Name = "lbl6th"
        Me.lbl6th.Size = New System.Drawing.Size(250, 27)
        Me.lbl6th.TabIndex = 35
        Me.lbl6th.Text = "6th Item in Bar Code"
        Me.lbl6th.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl6th.Visible = False
        '
        'lbl5th
        '
        Me.lbl5th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl5th.AutoSize = True
        Me.lbl5th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5th.Location = New System.Drawing.Point(3, 415)
        Me.lbl5th.Name = "lbl5th"
        Me.lbl5th.Size = New System.Drawing.Size(250, 27)
        Me.lbl5th.TabIndex = 34
        Me.lbl5th.Text = "5th Item in Bar Code"
        Me.lbl5th.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl5th.Visible = False
        '
        'lbl4th
        '
        Me.lbl4th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl4th.AutoSize = True
        Me.lbl4th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4th.Location = New System.Drawing.Point(3, 388)
        Me.lbl4th.Name = "lbl4th"
        Me.lbl4th.Size = New System.Drawing.Size(250, 27)
        Me.lbl4th.TabIndex = 33
        Me.lbl4th.Text = "4th Item in Bar Code"
        Me.lbl4th.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl4th.Visible = False
        '
        'lbl3rd
        '
        Me.lbl3rd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl3rd.AutoSize = True
        Me.lbl3rd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3rd.Location = New System.Drawing.Point(3, 361)
        Me.lbl3rd.Name = "lbl3rd"
        Me.lbl3rd.Size = New System.Drawing.Size(250, 27)
        Me.lbl3rd.TabIndex = 32
        Me.lbl3rd.Text = "3rd Item in Bar Code"
        Me.lbl3rd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl3rd.Visible = False
        '
        'lbl2nd
        '
        Me.lbl2nd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl2nd.AutoSize = True
        Me.lbl2nd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2nd.Location = New System.Drawing.Point(3, 334)
        Me.lbl2nd.Name = "lbl2nd"
        Me.lbl2nd.Size = New System.Drawing.Size(250, 27)
        Me.lbl2nd.TabIndex = 31
        Me.lbl2nd.Text = "2nd Item in Bar Code"
        Me.lbl2nd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl2nd.Visible = False
        '
        'lbl1st
        '
        Me.lbl1st.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbl1st.AutoSize = True
        Me.lbl1st.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1st.Location = New System.Drawing.Point(3, 307)
        Me.lbl1st.Name = "lbl1st"
        Me.lbl1st.Size = New System.Drawing.Size(250, 27)
        Me.lbl1st.TabIndex = 30
        Me.lbl1st.Text = "1st Item in Bar Code"
        Me.lbl1st.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl1st.Visible = False
        '
        'rdbNo
        '
        Me.rdbNo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rdbNo.AutoSize = True
        Me.rdbNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbNo.Location = New System.Drawing.Point(273, 240)
        Me.rdbNo.Name = "rdbNo"
        Me.rdbNo.Size = New System.Drawing.Size(44, 20)
        Me.rdbNo.TabIndex = 43
        Me.rdbNo.TabStop = True
        Me.rdbNo.Text = "No"
        Me.rdbNo.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 237)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(250, 27)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "    and Advanced Options:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 210)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(250, 27)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "4. Include More Data Fields"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 167)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(250, 27)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "3. Data Field to Bar Code:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDataField
        '
        Me.cboDataField.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDataField.BackColor = System.Drawing.Color.White
        Me.tlpDetail.SetColumnSpan(Me.cboDataField, 3)
        Me.cboDataField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataField.DropDownWidth = 200
        Me.cboDataField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDataField.ForeColor = System.Drawing.Color.Black
        Me.cboDataField.FormattingEnabled = True
        Me.cboDataField.Location = New System.Drawing.Point(259, 170)
        Me.cboDataField.Name = "cboDataField"
        Me.cboDataField.Size = New System.Drawing.Size(307, 24)
        Me.cboDataField.TabIndex = 31
        '
        'chkLabel4
        '
        Me.chkLabel4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLabel4.AutoSize = True
        Me.chkLabel4.Enabled = False
        Me.chkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLabel4.Location = New System.Drawing.Point(259, 127)
        Me.chkLabel4.Name = "chkLabel4"
        Me.chkLabel4.Size = New System.Drawing.Size(71, 20)
        Me.chkLabel4.TabIndex = 40
        Me.chkLabel4.Text = "Label 4"
        Me.chkLabel4.UseVisualStyleBackColor = True
        '
        'chkLabel3
        '
        Me.chkLabel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLabel3.AutoSize = True
        Me.chkLabel3.Enabled = False
        Me.chkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLabel3.Location = New System.Drawing.Point(259, 100)
        Me.chkLabel3.Name = "chkLabel3"
        Me.chkLabel3.Size = New System.Drawing.Size(71, 20)
        Me.chkLabel3.TabIndex = 39
        Me.chkLabel3.Text = "Label 3"
        Me.chkLabel3.UseVisualStyleBackColor = True
        '
        'chkLabel2
        '
        Me.chkLabel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLabel2.AutoSize = True
        Me.chkLabel2.Enabled = False
        Me.chkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLabel2.Location = New System.Drawing.Point(259, 73)
        Me.chkLabel2.Name = "chkLabel2"
        Me.chkLabel2.Size = New System.Drawing.Size(71, 20)
        Me.chkLabel2.TabIndex = 38
        Me.chkLabel2.Text = "Label 2"
        Me.chkLabel2.UseVisualStyleBackColor = True
        '
        'chkLabel1
        '
        Me.chkLabel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLabel1.AutoSize = True
        Me.chkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLabel1.Location = New System.Drawing.Point(259, 46)
        Me.chkLabel1.Name = "chkLabel1"
        Me.chkLabel1.Size = New System.Drawing.Size(71, 20)
        Me.chkLabel1.TabIndex = 37
        Me.chkLabel1.Text = "Label 1"
        Me.chkLabel1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 27)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "2. Include Bar Code On:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdbYes
        '
        Me.rdbYes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rdbYes.AutoSize = True
        Me.rdbYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbYes.Location = New System.Drawing.Point(348, 240)
        Me.rdbYes.Name = "rdbYes"
        Me.rdbYes.Size = New System.Drawing.Size(50, 20)
        Me.rdbYes.TabIndex = 44
        Me.rdbYes.TabStop = True
        Me.rdbYes.Text = "Yes"
        Me.rdbYes.UseVisualStyleBackColor = True
        '
        'chkLog2
        '
        Me.chkLog2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLog2.AutoSize = True
        Me.chkLog2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLog2.Location = New System.Drawing.Point(343, 73)
        Me.chkLog2.Name = "chkLog2"
        Me.chkLog2.Size = New System.Drawing.Size(60, 20)
        Me.chkLog2.TabIndex = 42
        Me.chkLog2.Text = "Log 2"
        Me.chkLog2.UseVisualStyleBackColor = True
        '
        'chkLog1
        '
        Me.chkLog1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLog1.AutoSize = True
        Me.chkLog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLog1.Location = New System.Drawing.Point(343, 46)
        Me.chkLog1.Name = "chkLog1"
        Me.chkLog1.Size = New System.Drawing.Size(60, 20)
        Me.chkLog1.TabIndex = 41
        Me.chkLog1.Text = "Log 1"
        Me.chkLog1.UseVisualStyleBackColor = True
        '
        'frmBarCodeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(762, 583)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBarCodeEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmBarCodeEdit"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.tlpWorkArea.ResumeLayout(False)
        Me.tlpDetail.ResumeLayout(False)
        Me.tlpDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboBarCodes As System.Windows.Forms.ComboBox
    Friend WithEvents lblDataField As System.Windows.Forms.Label
    Friend WithEvents cboField1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField6 As System.Windows.Forms.ComboBox
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents lblAI As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tlpWorkArea As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpDetail As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents lbl1st As System.Windows.Forms.Label
    Friend WithEvents cboAI1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAI2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAI3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAI4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAI5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAI6 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl7th As System.Windows.Forms.Label
    Friend WithEvents lbl6th As System.Windows.Forms.Label
    Friend WithEvents lbl5th As System.Windows.Forms.Label
    Friend WithEvents lbl4th As System.Windows.Forms.Label
    Friend WithEvents lbl3rd As System.Windows.Forms.Label
    Friend WithEvents lbl2nd As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents chkLabel1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLabel2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLabel3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLabel4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog2 As System.Windows.Forms.CheckBox
    Friend WithEvents cboDataField As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboField7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAI7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rdbYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents rdbNo As System.Windows.Forms.RadioButton
End Class
