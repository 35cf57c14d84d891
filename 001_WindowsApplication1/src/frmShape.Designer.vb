<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShape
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
        Me.btnStar = New System.Windows.Forms.Button()
        Me.btnTriangle = New System.Windows.Forms.Button()
        Me.btnLine = New System.Windows.Forms.Button()
        Me.btnEllipse = New System.Windows.Forms.Button()
        Me.btnRoundedRectangle = New System.Windows.Forms.Button()
        Me.btnRectangle = New System.Windows.Forms.Button()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStar
        '
        Me.btnStar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStar.BackColor = System.Drawing.Color.White
        Me.btnStar.BackgroundImage = My.Resources.Resources.btnStar
        Me.btnStar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStar.FlatAppearance.BorderSize = 0
        Me.btnStar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStar.ForeColor = System.Drawing.Color.Black
        Me.btnStar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStar.Location = New System.Drawing.Point(118, 135)
        Me.btnStar.Margin = New System.Windows.Forms.Padding(3, 3, 6, 6)
        Me.btnStar.Name = "btnStar"
        Me.btnStar.Size = New System.Drawing.Size(106, 35)
        Me.btnStar.TabIndex = 8
        Me.btnStar.Tag = "Star"
        Me.btnStar.UseVisualStyleBackColor = False
        '
        'btnTriangle
        '
        Me.btnTriangle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTriangle.BackColor = System.Drawing.Color.White
        Me.btnTriangle.BackgroundImage = My.Resources.Resources.btnTriangle
        Me.btnTriangle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTriangle.FlatAppearance.BorderSize = 0
        Me.btnTriangle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTriangle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTriangle.ForeColor = System.Drawing.Color.Black
        Me.btnTriangle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTriangle.Location = New System.Drawing.Point(118, 91)
        Me.btnTriangle.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.btnTriangle.Name = "btnTriangle"
        Me.btnTriangle.Size = New System.Drawing.Size(106, 38)
        Me.btnTriangle.TabIndex = 7
        Me.btnTriangle.Tag = "Triangle"
        Me.btnTriangle.UseVisualStyleBackColor = False
        '
        'btnLine
        '
        Me.btnLine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLine.BackColor = System.Drawing.Color.White
        Me.btnLine.BackgroundImage = My.Resources.Resources.btnLine
        Me.btnLine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLine.FlatAppearance.BorderSize = 0
        Me.btnLine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLine.ForeColor = System.Drawing.Color.Black
        Me.btnLine.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLine.Location = New System.Drawing.Point(118, 50)
        Me.btnLine.Margin = New System.Windows.Forms.Padding(3, 6, 6, 3)
        Me.btnLine.Name = "btnLine"
        Me.btnLine.Size = New System.Drawing.Size(106, 35)
        Me.btnLine.TabIndex = 6
        Me.btnLine.Tag = "Line"
        Me.btnLine.UseVisualStyleBackColor = False
        '
        'btnEllipse
        '
        Me.btnEllipse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEllipse.BackColor = System.Drawing.Color.White
        Me.btnEllipse.BackgroundImage = My.Resources.Resources.btnEllipse
        Me.btnEllipse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEllipse.FlatAppearance.BorderSize = 0
        Me.btnEllipse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEllipse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEllipse.ForeColor = System.Drawing.Color.Black
        Me.btnEllipse.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEllipse.Location = New System.Drawing.Point(6, 135)
        Me.btnEllipse.Margin = New System.Windows.Forms.Padding(6, 3, 3, 6)
        Me.btnEllipse.Name = "btnEllipse"
        Me.btnEllipse.Size = New System.Drawing.Size(106, 35)
        Me.btnEllipse.TabIndex = 5
        Me.btnEllipse.Tag = "Ellipse"
        Me.btnEllipse.Text = "Ellipse"
        Me.btnEllipse.UseVisualStyleBackColor = False
        '
        'btnRoundedRectangle
        '
        Me.btnRoundedRectangle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoundedRectangle.BackColor = System.Drawing.Color.White
        Me.btnRoundedRectangle.BackgroundImage = My.Resources.Resources.btnRoundedRectangle
        Me.btnRoundedRectangle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRoundedRectangle.FlatAppearance.BorderSize = 0
        Me.btnRoundedRectangle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRoundedRectangle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRoundedRectangle.ForeColor = System.Drawing.Color.Black
        Me.btnRoundedRectangle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRoundedRectangle.Location = New System.Drawing.Point(6, 91)
        Me.btnRoundedRectangle.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.btnRoundedRectangle.Name = "btnRoundedRectangle"
        Me.btnRoundedRectangle.Size = New System.Drawing.Size(106, 38)
        Me.btnRoundedRectangle.TabIndex = 4
        Me.btnRoundedRectangle.Tag = "Rounded Rectangle"
        Me.btnRoundedRectangle.UseVisualStyleBackColor = False
        '
        'btnRectangle
        '
        Me.btnRectangle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRectangle.BackColor = System.Drawing.Color.White
        Me.btnRectangle.BackgroundImage = My.Resources.Resources.btnRectangle
        Me.btnRectangle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRectangle.FlatAppearance.BorderSize = 0
        Me.btnRectangle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRectangle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRectangle.ForeColor = System.Drawing.Color.Black
        Me.btnRectangle.Location = New System.Drawing.Point(6, 50)
        Me.btnRectangle.Margin = New System.Windows.Forms.Padding(6, 6, 3, 3)
        Me.btnRectangle.Name = "btnRectangle"
        Me.btnRectangle.Size = New System.Drawing.Size(106, 35)
        Me.btnRectangle.TabIndex = 3
        Me.btnRectangle.Tag = "Rectangle"
        Me.btnRectangle.UseVisualStyleBackColor = False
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
        Me.btnTitle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 3)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(218, 35)
        Me.btnTitle.TabIndex = 2
        Me.btnTitle.Text = "Shape Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnStar, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRectangle, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnEllipse, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnTriangle, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnLine, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRoundedRectangle, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(230, 220)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.Button1, 2)
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.Help_1
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(6, 179)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(218, 35)
        Me.Button1.TabIndex = 9
        Me.Button1.Tag = "Help"
        Me.Button1.Text = "Help"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frmShape
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(245, 232)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmShape"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmShape"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents btnRectangle As System.Windows.Forms.Button
    Friend WithEvents btnRoundedRectangle As System.Windows.Forms.Button
    Friend WithEvents btnEllipse As System.Windows.Forms.Button
    Friend WithEvents btnStar As System.Windows.Forms.Button
    Friend WithEvents btnTriangle As System.Windows.Forms.Button
    Friend WithEvents btnLine As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
