<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFunction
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
        Me.btnLID = New System.Windows.Forms.Button
        Me.btnQTY = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSettings = New System.Windows.Forms.Button
        Me.btnRND = New System.Windows.Forms.Button
        Me.btnPID = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnTitle = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLID
        '
        Me.btnLID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLID.FlatAppearance.BorderSize = 0
        Me.btnLID.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLID.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLID.Location = New System.Drawing.Point(4, 74)
        Me.btnLID.Name = "btnLID"
        Me.btnLID.Size = New System.Drawing.Size(288, 33)
        Me.btnLID.TabIndex = 3
        Me.btnLID.Tag = "fxLID"
        Me.btnLID.Text = "fxLID: Label ID Number"
        Me.btnLID.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnLID.UseVisualStyleBackColor = False
        '
        'btnQTY
        '
        Me.btnQTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnQTY.FlatAppearance.BorderSize = 0
        Me.btnQTY.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQTY.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQTY.Location = New System.Drawing.Point(4, 39)
        Me.btnQTY.Name = "btnQTY"
        Me.btnQTY.Size = New System.Drawing.Size(288, 33)
        Me.btnQTY.TabIndex = 2
        Me.btnQTY.Tag = "fxQTY"
        Me.btnQTY.Text = "fxQTY: Quantity Printed"
        Me.btnQTY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnQTY.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnSettings)
        Me.Panel1.Controls.Add(Me.btnRND)
        Me.Panel1.Controls.Add(Me.btnPID)
        Me.Panel1.Controls.Add(Me.btnHelp)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Controls.Add(Me.btnLID)
        Me.Panel1.Controls.Add(Me.btnQTY)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(296, 252)
        Me.Panel1.TabIndex = 4
        '
        'btnSettings
        '
        Me.btnSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSettings.FlatAppearance.BorderSize = 0
        Me.btnSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSettings.Location = New System.Drawing.Point(4, 179)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(288, 33)
        Me.btnSettings.TabIndex = 10
        Me.btnSettings.Tag = "Settings"
        Me.btnSettings.Text = "Function Settings"
        Me.btnSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'btnRND
        '
        Me.btnRND.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRND.FlatAppearance.BorderSize = 0
        Me.btnRND.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRND.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRND.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRND.Location = New System.Drawing.Point(4, 144)
        Me.btnRND.Name = "btnRND"
        Me.btnRND.Size = New System.Drawing.Size(288, 33)
        Me.btnRND.TabIndex = 9
        Me.btnRND.Tag = "fxRND"
        Me.btnRND.Text = "fxRND: Random Number"
        Me.btnRND.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRND.UseVisualStyleBackColor = False
        '
        'btnPID
        '
        Me.btnPID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPID.FlatAppearance.BorderSize = 0
        Me.btnPID.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPID.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPID.Location = New System.Drawing.Point(3, 109)
        Me.btnPID.Name = "btnPID"
        Me.btnPID.Size = New System.Drawing.Size(289, 33)
        Me.btnPID.TabIndex = 8
        Me.btnPID.Tag = "fxPID"
        Me.btnPID.Text = "fxPID: Print ID Number"
        Me.btnPID.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnPID.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(3, 214)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(289, 33)
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.Tag = "Help"
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnTitle
        '
        Me.btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTitle.FlatAppearance.BorderSize = 0
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Image = Global.WindowsApplication1.My.Resources.Resources.Stop_2
        Me.btnTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTitle.Location = New System.Drawing.Point(4, 4)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(288, 33)
        Me.btnTitle.TabIndex = 0
        Me.btnTitle.Text = "Function Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'frmFunction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(309, 264)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFunction"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmSavePattern"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLID As System.Windows.Forms.Button
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents btnQTY As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnPID As System.Windows.Forms.Button
    Friend WithEvents btnRND As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
End Class
