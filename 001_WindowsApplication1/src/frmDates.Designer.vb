<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDates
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.tlpWork = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLabelName = New System.Windows.Forms.Label()
        Me.nudYears = New System.Windows.Forms.NumericUpDown()
        Me.chkExpTime = New System.Windows.Forms.CheckBox()
        Me.nudMonths = New System.Windows.Forms.NumericUpDown()
        Me.nudDays = New System.Windows.Forms.NumericUpDown()
        Me.rbnToday = New System.Windows.Forms.RadioButton()
        Me.rbnTodayPlus = New System.Windows.Forms.RadioButton()
        Me.rbnLast = New System.Windows.Forms.RadioButton()
        Me.rbnSaved = New System.Windows.Forms.RadioButton()
        Me.rbnOff = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboDate = New System.Windows.Forms.ComboBox()
        Me.lblSampleDate = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboTime = New System.Windows.Forms.ComboBox()
        Me.lblSampleTime = New System.Windows.Forms.Label()
        Me.chkMFGCheck = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tlpWork.SuspendLayout()
        CType(Me.nudYears, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMonths, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 168.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpWork, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(572, 394)
        Me.TableLayoutPanel1.TabIndex = 33
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Button3, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 51)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66666!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(156, 337)
        Me.TableLayoutPanel3.TabIndex = 33
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.Help_1
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(3, 255)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(150, 79)
        Me.Button3.TabIndex = 6
        Me.Button3.TabStop = False
        Me.Button3.Tag = "Help"
        Me.Button3.Text = "Help"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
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
        Me.Button1.Image = My.Resources.Resources.Spell
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 78)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Tag = "Save"
        Me.Button1.Text = "Save"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnTitle
        '
        Me.btnTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnTitle, 2)
        Me.btnTitle.FlatAppearance.BorderSize = 0
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Image = My.Resources.Resources.Stop_2
        Me.btnTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTitle.Location = New System.Drawing.Point(6, 6)
        Me.btnTitle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 0)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(560, 39)
        Me.btnTitle.TabIndex = 30
        Me.btnTitle.Text = "Date Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'tlpWork
        '
        Me.tlpWork.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWork.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpWork.ColumnCount = 5
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.13769!))
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.87108!))
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.46558!))
        Me.tlpWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.52565!))
        Me.tlpWork.Controls.Add(Me.lblLabelName, 1, 0)
        Me.tlpWork.Controls.Add(Me.nudYears, 3, 2)
        Me.tlpWork.Controls.Add(Me.chkExpTime, 1, 12)
        Me.tlpWork.Controls.Add(Me.nudMonths, 3, 3)
        Me.tlpWork.Controls.Add(Me.nudDays, 3, 4)
        Me.tlpWork.Controls.Add(Me.rbnToday, 1, 1)
        Me.tlpWork.Controls.Add(Me.rbnTodayPlus, 1, 2)
        Me.tlpWork.Controls.Add(Me.rbnLast, 1, 5)
        Me.tlpWork.Controls.Add(Me.rbnSaved, 1, 6)
        Me.tlpWork.Controls.Add(Me.rbnOff, 1, 7)
        Me.tlpWork.Controls.Add(Me.Label2, 4, 2)
        Me.tlpWork.Controls.Add(Me.Label3, 4, 3)
        Me.tlpWork.Controls.Add(Me.Label4, 4, 4)
        Me.tlpWork.Controls.Add(Me.Label1, 1, 8)
        Me.tlpWork.Controls.Add(Me.Label5, 1, 9)
        Me.tlpWork.Controls.Add(Me.cboDate, 2, 9)
        Me.tlpWork.Controls.Add(Me.lblSampleDate, 4, 9)
        Me.tlpWork.Controls.Add(Me.Label6, 1, 10)
        Me.tlpWork.Controls.Add(Me.cboTime, 2, 10)
        Me.tlpWork.Controls.Add(Me.lblSampleTime, 4, 10)
        Me.tlpWork.Controls.Add(Me.chkMFGCheck, 1, 13)
        Me.tlpWork.Location = New System.Drawing.Point(168, 51)
        Me.tlpWork.Margin = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.tlpWork.Name = "tlpWork"
        Me.tlpWork.RowCount = 14
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.tlpWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpWork.Size = New System.Drawing.Size(398, 337)
        Me.tlpWork.TabIndex = 31
        '
        'lblLabelName
        '
        Me.lblLabelName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWork.SetColumnSpan(Me.lblLabelName, 4)
        Me.lblLabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabelName.ForeColor = System.Drawing.Color.Black
        Me.lblLabelName.Location = New System.Drawing.Point(12, 0)
        Me.lblLabelName.Name = "lblLabelName"
        Me.lblLabelName.Size = New System.Drawing.Size(383, 24)
        Me.lblLabelName.TabIndex = 18
        Me.lblLabelName.Text = "Calculation"
        Me.lblLabelName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudYears
        '
        Me.nudYears.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudYears.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudYears.Location = New System.Drawing.Point(194, 51)
        Me.nudYears.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudYears.Name = "nudYears"
        Me.nudYears.Size = New System.Drawing.Size(73, 22)
        Me.nudYears.TabIndex = 32
        '
        'chkExpTime
        '
        Me.chkExpTime.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.chkExpTime, 4)
        Me.chkExpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpTime.Location = New System.Drawing.Point(12, 291)
        Me.chkExpTime.Name = "chkExpTime"
        Me.chkExpTime.Size = New System.Drawing.Size(189, 18)
        Me.chkExpTime.TabIndex = 49
        Me.chkExpTime.Text = "Show Expiration Time Field"
        Me.chkExpTime.UseVisualStyleBackColor = True
        '
        'nudMonths
        '
        Me.nudMonths.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMonths.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMonths.Location = New System.Drawing.Point(194, 75)
        Me.nudMonths.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudMonths.Name = "nudMonths"
        Me.nudMonths.Size = New System.Drawing.Size(73, 22)
        Me.nudMonths.TabIndex = 33
        '
        'nudDays
        '
        Me.nudDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDays.Location = New System.Drawing.Point(194, 99)
        Me.nudDays.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudDays.Name = "nudDays"
        Me.nudDays.Size = New System.Drawing.Size(73, 22)
        Me.nudDays.TabIndex = 34
        '
        'rbnToday
        '
        Me.rbnToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbnToday.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.rbnToday, 2)
        Me.rbnToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnToday.Location = New System.Drawing.Point(12, 27)
        Me.rbnToday.Name = "rbnToday"
        Me.rbnToday.Size = New System.Drawing.Size(176, 18)
        Me.rbnToday.TabIndex = 35
        Me.rbnToday.TabStop = True
        Me.rbnToday.Text = "Today's Date"
        Me.rbnToday.UseVisualStyleBackColor = True
        '
        'rbnTodayPlus
        '
        Me.rbnTodayPlus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbnTodayPlus.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.rbnTodayPlus, 2)
        Me.rbnTodayPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnTodayPlus.Location = New System.Drawing.Point(12, 51)
        Me.rbnTodayPlus.Name = "rbnTodayPlus"
        Me.rbnTodayPlus.Size = New System.Drawing.Size(176, 18)
        Me.rbnTodayPlus.TabIndex = 36
        Me.rbnTodayPlus.TabStop = True
        Me.rbnTodayPlus.Text = "Today's Date  +"
        Me.rbnTodayPlus.UseVisualStyleBackColor = True
        '
        'rbnLast
        '
        Me.rbnLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbnLast.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.rbnLast, 2)
        Me.rbnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnLast.Location = New System.Drawing.Point(12, 123)
        Me.rbnLast.Name = "rbnLast"
        Me.rbnLast.Size = New System.Drawing.Size(176, 18)
        Me.rbnLast.TabIndex = 37
        Me.rbnLast.TabStop = True
        Me.rbnLast.Text = "Last Date Used"
        Me.rbnLast.UseVisualStyleBackColor = True
        '
        'rbnSaved
        '
        Me.rbnSaved.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbnSaved.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.rbnSaved, 4)
        Me.rbnSaved.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnSaved.Location = New System.Drawing.Point(12, 147)
        Me.rbnSaved.Name = "rbnSaved"
        Me.rbnSaved.Size = New System.Drawing.Size(383, 18)
        Me.rbnSaved.TabIndex = 38
        Me.rbnSaved.TabStop = True
        Me.rbnSaved.Text = "Date Saved with Formulary Item"
        Me.rbnSaved.UseVisualStyleBackColor = True
        '
        'rbnOff
        '
        Me.rbnOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbnOff.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.rbnOff, 4)
        Me.rbnOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnOff.Location = New System.Drawing.Point(12, 171)
        Me.rbnOff.Name = "rbnOff"
        Me.rbnOff.Size = New System.Drawing.Size(383, 18)
        Me.rbnOff.TabIndex = 39
        Me.rbnOff.TabStop = True
        Me.rbnOff.Text = "Turn Off Expiration Date"
        Me.rbnOff.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(273, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 16)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Year(s)"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(273, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 16)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Month(s)"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(273, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 16)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Day(s)"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWork.SetColumnSpan(Me.Label1, 4)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(383, 24)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Format"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Date"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDate
        '
        Me.cboDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWork.SetColumnSpan(Me.cboDate, 2)
        Me.cboDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDate.FormattingEnabled = True
        Me.cboDate.Items.AddRange(New Object() {"M/d/yy", "M/d/yyyy", "MM/dd/yy", "MM/dd/yyyy", "M/yy", "MM/yy", "M/yyyy", "MM/yyyy", "yy/MM/dd", "yyyy/MM/dd", "yy/MM", "yyyy/MM", "dd/MM/yy", "dd/MM/yyyy", "dd/MMM/yy", "dd/MMM/yyyy", "JJ/MM/AAAA"})
        Me.cboDate.Location = New System.Drawing.Point(82, 219)
        Me.cboDate.Name = "cboDate"
        Me.cboDate.Size = New System.Drawing.Size(185, 24)
        Me.cboDate.TabIndex = 43
        '
        'lblSampleDate
        '
        Me.lblSampleDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSampleDate.AutoSize = True
        Me.lblSampleDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleDate.Location = New System.Drawing.Point(273, 220)
        Me.lblSampleDate.Name = "lblSampleDate"
        Me.lblSampleDate.Size = New System.Drawing.Size(122, 16)
        Me.lblSampleDate.TabIndex = 47
        Me.lblSampleDate.Text = "1/1/2001"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 244)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Time"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTime
        '
        Me.cboTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpWork.SetColumnSpan(Me.cboTime, 2)
        Me.cboTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTime.FormattingEnabled = True
        Me.cboTime.Items.AddRange(New Object() {"h:mm tt", "hh:mm tt", "H:mm", "HH:mm"})
        Me.cboTime.Location = New System.Drawing.Point(82, 243)
        Me.cboTime.Name = "cboTime"
        Me.cboTime.Size = New System.Drawing.Size(185, 24)
        Me.cboTime.TabIndex = 44
        '
        'lblSampleTime
        '
        Me.lblSampleTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSampleTime.AutoSize = True
        Me.lblSampleTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleTime.Location = New System.Drawing.Point(273, 244)
        Me.lblSampleTime.Name = "lblSampleTime"
        Me.lblSampleTime.Size = New System.Drawing.Size(122, 16)
        Me.lblSampleTime.TabIndex = 48
        Me.lblSampleTime.Text = "12:30 AM"
        '
        'chkMFGCheck
        '
        Me.chkMFGCheck.AutoSize = True
        Me.tlpWork.SetColumnSpan(Me.chkMFGCheck, 4)
        Me.chkMFGCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMFGCheck.Location = New System.Drawing.Point(12, 315)
        Me.chkMFGCheck.Name = "chkMFGCheck"
        Me.chkMFGCheck.Size = New System.Drawing.Size(375, 19)
        Me.chkMFGCheck.TabIndex = 50
        Me.chkMFGCheck.Text = "Compare Expiration Date to Manufacturer's Expiration Date"
        Me.chkMFGCheck.UseVisualStyleBackColor = True
        '
        'frmDates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(583, 406)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDates"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmDates"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.tlpWork.ResumeLayout(False)
        Me.tlpWork.PerformLayout()
        CType(Me.nudYears, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMonths, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents tlpWork As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLabelName As System.Windows.Forms.Label
    Friend WithEvents nudYears As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMonths As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbnToday As System.Windows.Forms.RadioButton
    Friend WithEvents rbnTodayPlus As System.Windows.Forms.RadioButton
    Friend WithEvents rbnLast As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSaved As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbnOff As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboDate As System.Windows.Forms.ComboBox
    Friend WithEvents cboTime As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSampleDate As System.Windows.Forms.Label
    Friend WithEvents lblSampleTime As System.Windows.Forms.Label
    Friend WithEvents chkExpTime As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents chkMFGCheck As System.Windows.Forms.CheckBox
End Class
