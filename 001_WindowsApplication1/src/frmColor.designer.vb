<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColor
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
        Me.btnTitle = New System.Windows.Forms.Button
        Me.btnPink = New System.Windows.Forms.Button
        Me.btnRed = New System.Windows.Forms.Button
        Me.btnOrange = New System.Windows.Forms.Button
        Me.btnYellow = New System.Windows.Forms.Button
        Me.btnPurple = New System.Windows.Forms.Button
        Me.btnBlue = New System.Windows.Forms.Button
        Me.btnCyan = New System.Windows.Forms.Button
        Me.btnLime = New System.Windows.Forms.Button
        Me.btnGreen = New System.Windows.Forms.Button
        Me.btnBrown = New System.Windows.Forms.Button
        Me.btnWhite = New System.Windows.Forms.Button
        Me.btnLiteGray = New System.Windows.Forms.Button
        Me.btnSilver = New System.Windows.Forms.Button
        Me.btnGray = New System.Windows.Forms.Button
        Me.btnDarkGray = New System.Windows.Forms.Button
        Me.btnBlack = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Button1 = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnTitle
        '
        Me.btnTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnTitle, 2)
        Me.btnTitle.FlatAppearance.BorderSize = 0
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Image = My.Resources.Resources.Stop_2
        Me.btnTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTitle.Location = New System.Drawing.Point(3, 3)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(194, 34)
        Me.btnTitle.TabIndex = 1
        Me.btnTitle.Text = "Font Color"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'btnPink
        '
        Me.btnPink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnPink.BackColor = System.Drawing.Color.Pink
        Me.btnPink.FlatAppearance.BorderSize = 0
        Me.btnPink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPink.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPink.ForeColor = System.Drawing.Color.Black
        Me.btnPink.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPink.Location = New System.Drawing.Point(3, 43)
        Me.btnPink.Name = "btnPink"
        Me.btnPink.Size = New System.Drawing.Size(94, 34)
        Me.btnPink.TabIndex = 2
        Me.btnPink.Tag = "Pink"
        Me.btnPink.Text = "Pink"
        Me.btnPink.UseVisualStyleBackColor = False
        '
        'btnRed
        '
        Me.btnRed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnRed.BackColor = System.Drawing.Color.Red
        Me.btnRed.FlatAppearance.BorderSize = 0
        Me.btnRed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRed.ForeColor = System.Drawing.Color.Black
        Me.btnRed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRed.Location = New System.Drawing.Point(3, 83)
        Me.btnRed.Name = "btnRed"
        Me.btnRed.Size = New System.Drawing.Size(94, 34)
        Me.btnRed.TabIndex = 3
        Me.btnRed.Tag = "Red"
        Me.btnRed.Text = "Red"
        Me.btnRed.UseVisualStyleBackColor = False
        '
        'btnOrange
        '
        Me.btnOrange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnOrange.BackColor = System.Drawing.Color.Orange
        Me.btnOrange.FlatAppearance.BorderSize = 0
        Me.btnOrange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOrange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrange.ForeColor = System.Drawing.Color.Black
        Me.btnOrange.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOrange.Location = New System.Drawing.Point(3, 123)
        Me.btnOrange.Name = "btnOrange"
        Me.btnOrange.Size = New System.Drawing.Size(94, 34)
        Me.btnOrange.TabIndex = 4
        Me.btnOrange.Tag = "Orange"
        Me.btnOrange.Text = "Orange"
        Me.btnOrange.UseVisualStyleBackColor = False
        '
        'btnYellow
        '
        Me.btnYellow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnYellow.BackColor = System.Drawing.Color.Yellow
        Me.btnYellow.FlatAppearance.BorderSize = 0
        Me.btnYellow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYellow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYellow.ForeColor = System.Drawing.Color.Black
        Me.btnYellow.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnYellow.Location = New System.Drawing.Point(3, 163)
        Me.btnYellow.Name = "btnYellow"
        Me.btnYellow.Size = New System.Drawing.Size(94, 34)
        Me.btnYellow.TabIndex = 5
        Me.btnYellow.Tag = "Yellow"
        Me.btnYellow.Text = "Yellow"
        Me.btnYellow.UseVisualStyleBackColor = False
        '
        'btnPurple
        '
        Me.btnPurple.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnPurple.BackColor = System.Drawing.Color.Purple
        Me.btnPurple.FlatAppearance.BorderSize = 0
        Me.btnPurple.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPurple.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurple.ForeColor = System.Drawing.Color.White
        Me.btnPurple.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPurple.Location = New System.Drawing.Point(3, 203)
        Me.btnPurple.Name = "btnPurple"
        Me.btnPurple.Size = New System.Drawing.Size(94, 34)
        Me.btnPurple.TabIndex = 9
        Me.btnPurple.Tag = "Purple"
        Me.btnPurple.Text = "Purple"
        Me.btnPurple.UseVisualStyleBackColor = False
        '
        'btnBlue
        '
        Me.btnBlue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnBlue.BackColor = System.Drawing.Color.Blue
        Me.btnBlue.FlatAppearance.BorderSize = 0
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlue.ForeColor = System.Drawing.Color.White
        Me.btnBlue.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBlue.Location = New System.Drawing.Point(3, 283)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(94, 34)
        Me.btnBlue.TabIndex = 8
        Me.btnBlue.Tag = "Blue"
        Me.btnBlue.Text = "Blue"
        Me.btnBlue.UseVisualStyleBackColor = False
        '
        'btnCyan
        '
        Me.btnCyan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnCyan.BackColor = System.Drawing.Color.Cyan
        Me.btnCyan.FlatAppearance.BorderSize = 0
        Me.btnCyan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCyan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCyan.ForeColor = System.Drawing.Color.Black
        Me.btnCyan.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCyan.Location = New System.Drawing.Point(3, 323)
        Me.btnCyan.Name = "btnCyan"
        Me.btnCyan.Size = New System.Drawing.Size(94, 34)
        Me.btnCyan.TabIndex = 7
        Me.btnCyan.Tag = "Cyan"
        Me.btnCyan.Text = "Cyan"
        Me.btnCyan.UseVisualStyleBackColor = False
        '
        'btnLime
        '
        Me.btnLime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnLime.BackColor = System.Drawing.Color.Lime
        Me.btnLime.FlatAppearance.BorderSize = 0
        Me.btnLime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLime.ForeColor = System.Drawing.Color.Black
        Me.btnLime.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLime.Location = New System.Drawing.Point(103, 323)
        Me.btnLime.Name = "btnLime"
        Me.btnLime.Size = New System.Drawing.Size(94, 34)
        Me.btnLime.TabIndex = 6
        Me.btnLime.Tag = "Lime"
        Me.btnLime.Text = "Lime"
        Me.btnLime.UseVisualStyleBackColor = False
        '
        'btnGreen
        '
        Me.btnGreen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnGreen.BackColor = System.Drawing.Color.Green
        Me.btnGreen.FlatAppearance.BorderSize = 0
        Me.btnGreen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGreen.ForeColor = System.Drawing.Color.White
        Me.btnGreen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGreen.Location = New System.Drawing.Point(103, 283)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(94, 34)
        Me.btnGreen.TabIndex = 17
        Me.btnGreen.Tag = "Green"
        Me.btnGreen.Text = "Green"
        Me.btnGreen.UseVisualStyleBackColor = False
        '
        'btnBrown
        '
        Me.btnBrown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnBrown.BackColor = System.Drawing.Color.Brown
        Me.btnBrown.FlatAppearance.BorderSize = 0
        Me.btnBrown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrown.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrown.ForeColor = System.Drawing.Color.White
        Me.btnBrown.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrown.Location = New System.Drawing.Point(3, 243)
        Me.btnBrown.Name = "btnBrown"
        Me.btnBrown.Size = New System.Drawing.Size(94, 34)
        Me.btnBrown.TabIndex = 16
        Me.btnBrown.Tag = "Brown"
        Me.btnBrown.Text = "Brown"
        Me.btnBrown.UseVisualStyleBackColor = False
        '
        'btnWhite
        '
        Me.btnWhite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnWhite.BackColor = System.Drawing.Color.White
        Me.btnWhite.FlatAppearance.BorderSize = 0
        Me.btnWhite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWhite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWhite.ForeColor = System.Drawing.Color.Black
        Me.btnWhite.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnWhite.Location = New System.Drawing.Point(103, 243)
        Me.btnWhite.Name = "btnWhite"
        Me.btnWhite.Size = New System.Drawing.Size(94, 34)
        Me.btnWhite.TabIndex = 15
        Me.btnWhite.Tag = "White"
        Me.btnWhite.Text = "White"
        Me.btnWhite.UseVisualStyleBackColor = False
        '
        'btnLiteGray
        '
        Me.btnLiteGray.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnLiteGray.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLiteGray.FlatAppearance.BorderSize = 0
        Me.btnLiteGray.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLiteGray.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiteGray.ForeColor = System.Drawing.Color.Black
        Me.btnLiteGray.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLiteGray.Location = New System.Drawing.Point(103, 203)
        Me.btnLiteGray.Name = "btnLiteGray"
        Me.btnLiteGray.Size = New System.Drawing.Size(94, 34)
        Me.btnLiteGray.TabIndex = 14
        Me.btnLiteGray.Tag = "Light Gray"
        Me.btnLiteGray.Text = "Light Gray"
        Me.btnLiteGray.UseVisualStyleBackColor = False
        '
        'btnSilver
        '
        Me.btnSilver.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnSilver.BackColor = System.Drawing.Color.Silver
        Me.btnSilver.FlatAppearance.BorderSize = 0
        Me.btnSilver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSilver.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSilver.ForeColor = System.Drawing.Color.Black
        Me.btnSilver.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSilver.Location = New System.Drawing.Point(103, 163)
        Me.btnSilver.Name = "btnSilver"
        Me.btnSilver.Size = New System.Drawing.Size(94, 34)
        Me.btnSilver.TabIndex = 13
        Me.btnSilver.Tag = "Silver"
        Me.btnSilver.Text = "Silver"
        Me.btnSilver.UseVisualStyleBackColor = False
        '
        'btnGray
        '
        Me.btnGray.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnGray.BackColor = System.Drawing.Color.Gray
        Me.btnGray.FlatAppearance.BorderSize = 0
        Me.btnGray.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGray.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGray.ForeColor = System.Drawing.Color.White
        Me.btnGray.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGray.Location = New System.Drawing.Point(103, 123)
        Me.btnGray.Name = "btnGray"
        Me.btnGray.Size = New System.Drawing.Size(94, 34)
        Me.btnGray.TabIndex = 12
        Me.btnGray.Tag = "Gray"
        Me.btnGray.Text = "Gray"
        Me.btnGray.UseVisualStyleBackColor = False
        '
        'btnDarkGray
        '
        Me.btnDarkGray.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnDarkGray.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDarkGray.FlatAppearance.BorderSize = 0
        Me.btnDarkGray.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDarkGray.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDarkGray.ForeColor = System.Drawing.Color.White
        Me.btnDarkGray.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDarkGray.Location = New System.Drawing.Point(103, 83)
        Me.btnDarkGray.Name = "btnDarkGray"
        Me.btnDarkGray.Size = New System.Drawing.Size(94, 34)
        Me.btnDarkGray.TabIndex = 11
        Me.btnDarkGray.Tag = "Dark Gray"
        Me.btnDarkGray.Text = "Dark Gray"
        Me.btnDarkGray.UseVisualStyleBackColor = False
        '
        'btnBlack
        '
        Me.btnBlack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnBlack.BackColor = System.Drawing.Color.Black
        Me.btnBlack.FlatAppearance.BorderSize = 0
        Me.btnBlack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlack.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlack.ForeColor = System.Drawing.Color.White
        Me.btnBlack.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBlack.Location = New System.Drawing.Point(103, 43)
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(94, 34)
        Me.btnBlack.TabIndex = 10
        Me.btnBlack.Tag = "Black"
        Me.btnBlack.Text = "Black"
        Me.btnBlack.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.btnTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCyan, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBlue, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBrown, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGreen, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPink, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBlack, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnLime, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.btnWhite, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRed, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnLiteGray, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDarkGray, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPurple, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSilver, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnOrange, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGray, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnYellow, 0, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 404)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.Button1, 2)
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.Help_1
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(3, 363)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(194, 38)
        Me.Button1.TabIndex = 18
        Me.Button1.Tag = "Help"
        Me.Button1.Text = "Help"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frmColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(212, 416)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmColor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmColor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents btnPink As System.Windows.Forms.Button
    Friend WithEvents btnRed As System.Windows.Forms.Button
    Friend WithEvents btnOrange As System.Windows.Forms.Button
    Friend WithEvents btnYellow As System.Windows.Forms.Button
    Friend WithEvents btnPurple As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents btnCyan As System.Windows.Forms.Button
    Friend WithEvents btnLime As System.Windows.Forms.Button
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBrown As System.Windows.Forms.Button
    Friend WithEvents btnWhite As System.Windows.Forms.Button
    Friend WithEvents btnLiteGray As System.Windows.Forms.Button
    Friend WithEvents btnSilver As System.Windows.Forms.Button
    Friend WithEvents btnGray As System.Windows.Forms.Button
    Friend WithEvents btnDarkGray As System.Windows.Forms.Button
    Friend WithEvents btnBlack As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
