<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoTextNED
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnTitle = New System.Windows.Forms.Button
        Me.txtAutoText = New System.Windows.Forms.TextBox
        Me.btnAddToLabel = New System.Windows.Forms.Button
        Me.btnAction = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Controls.Add(Me.txtAutoText)
        Me.Panel1.Controls.Add(Me.btnAddToLabel)
        Me.Panel1.Controls.Add(Me.btnAction)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(311, 112)
        Me.Panel1.TabIndex = 7
        '
        'btnTitle
        '
        Me.btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTitle.FlatAppearance.BorderSize = 0
        Me.btnTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Image = My.Resources.Resources.Stop_2
        Me.btnTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTitle.Location = New System.Drawing.Point(5, 4)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(300, 33)
        Me.btnTitle.TabIndex = 2
        Me.btnTitle.Text = "FieldName"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'txtAutoText
        '
        Me.txtAutoText.BackColor = System.Drawing.Color.White
        Me.txtAutoText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutoText.Location = New System.Drawing.Point(10, 43)
        Me.txtAutoText.MaxLength = 40
        Me.txtAutoText.Name = "txtAutoText"
        Me.txtAutoText.Size = New System.Drawing.Size(289, 26)
        Me.txtAutoText.TabIndex = 0
        '
        'btnAddToLabel
        '
        Me.btnAddToLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAddToLabel.Enabled = False
        Me.btnAddToLabel.FlatAppearance.BorderSize = 0
        Me.btnAddToLabel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddToLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddToLabel.Location = New System.Drawing.Point(5, 39)
        Me.btnAddToLabel.Name = "btnAddToLabel"
        Me.btnAddToLabel.Size = New System.Drawing.Size(300, 33)
        Me.btnAddToLabel.TabIndex = 1
        Me.btnAddToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddToLabel.UseVisualStyleBackColor = False
        '
        'btnAction
        '
        Me.btnAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAction.FlatAppearance.BorderSize = 0
        Me.btnAction.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAction.Image = My.Resources.Resources.Spell
        Me.btnAction.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAction.Location = New System.Drawing.Point(5, 74)
        Me.btnAction.Name = "btnAction"
        Me.btnAction.Size = New System.Drawing.Size(300, 33)
        Me.btnAction.TabIndex = 1
        Me.btnAction.Tag = "Save"
        Me.btnAction.Text = "Save"
        Me.btnAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAction.UseVisualStyleBackColor = False
        '
        'frmAutoTextNED
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(323, 124)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAutoTextNED"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Drag here to move this window..."
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents txtAutoText As System.Windows.Forms.TextBox
    Friend WithEvents btnAddToLabel As System.Windows.Forms.Button
    Friend WithEvents btnAction As System.Windows.Forms.Button
End Class
