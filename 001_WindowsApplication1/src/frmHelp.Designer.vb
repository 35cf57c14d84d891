<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Me.btnAbout = New System.Windows.Forms.Button
        Me.btnSupport = New System.Windows.Forms.Button
        Me.btnShowMe = New System.Windows.Forms.Button
        Me.btnDemoMovies = New System.Windows.Forms.Button
        Me.btnTitle = New System.Windows.Forms.Button
        Me.btnDocumentation = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnAbout)
        Me.Panel1.Controls.Add(Me.btnSupport)
        Me.Panel1.Controls.Add(Me.btnShowMe)
        Me.Panel1.Controls.Add(Me.btnDemoMovies)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Controls.Add(Me.btnDocumentation)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(262, 221)
        Me.Panel1.TabIndex = 9
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAbout.FlatAppearance.BorderSize = 0
        Me.btnAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.Location = New System.Drawing.Point(5, 183)
        Me.btnAbout.Margin = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(252, 33)
        Me.btnAbout.TabIndex = 11
        Me.btnAbout.Tag = "About"
        Me.btnAbout.Text = "About"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.UseVisualStyleBackColor = False
        '
        'btnSupport
        '
        Me.btnSupport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSupport.FlatAppearance.BorderSize = 0
        Me.btnSupport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSupport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSupport.Location = New System.Drawing.Point(5, 147)
        Me.btnSupport.Margin = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(252, 33)
        Me.btnSupport.TabIndex = 10
        Me.btnSupport.Tag = "Support"
        Me.btnSupport.Text = "ZalnoTra Support Site"
        Me.btnSupport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSupport.UseVisualStyleBackColor = False
        '
        'btnShowMe
        '
        Me.btnShowMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShowMe.FlatAppearance.BorderSize = 0
        Me.btnShowMe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowMe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowMe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowMe.Location = New System.Drawing.Point(4, 111)
        Me.btnShowMe.Margin = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.btnShowMe.Name = "btnShowMe"
        Me.btnShowMe.Size = New System.Drawing.Size(252, 33)
        Me.btnShowMe.TabIndex = 9
        Me.btnShowMe.Tag = "ShowMe"
        Me.btnShowMe.Text = "Show Me!"
        Me.btnShowMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowMe.UseVisualStyleBackColor = False
        '
        'btnDemoMovies
        '
        Me.btnDemoMovies.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDemoMovies.FlatAppearance.BorderSize = 0
        Me.btnDemoMovies.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDemoMovies.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDemoMovies.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDemoMovies.Location = New System.Drawing.Point(4, 75)
        Me.btnDemoMovies.Margin = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.btnDemoMovies.Name = "btnDemoMovies"
        Me.btnDemoMovies.Size = New System.Drawing.Size(252, 33)
        Me.btnDemoMovies.TabIndex = 8
        Me.btnDemoMovies.Tag = "DemoMovie"
        Me.btnDemoMovies.Text = "Training Movies"
        Me.btnDemoMovies.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDemoMovies.UseVisualStyleBackColor = False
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
        Me.btnTitle.Location = New System.Drawing.Point(4, 4)
        Me.btnTitle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 3)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(252, 33)
        Me.btnTitle.TabIndex = 3
        Me.btnTitle.Text = "Help Menu"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitle.UseVisualStyleBackColor = False
        '
        'btnDocumentation
        '
        Me.btnDocumentation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDocumentation.FlatAppearance.BorderSize = 0
        Me.btnDocumentation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDocumentation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDocumentation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDocumentation.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDocumentation.Location = New System.Drawing.Point(4, 39)
        Me.btnDocumentation.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDocumentation.Name = "btnDocumentation"
        Me.btnDocumentation.Size = New System.Drawing.Size(252, 33)
        Me.btnDocumentation.TabIndex = 7
        Me.btnDocumentation.Tag = "Documentation"
        Me.btnDocumentation.Text = "Documentation"
        Me.btnDocumentation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDocumentation.UseVisualStyleBackColor = False
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(275, 233)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmHelp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmHelp"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnDemoMovies As System.Windows.Forms.Button
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents btnDocumentation As System.Windows.Forms.Button
    Friend WithEvents btnSupport As System.Windows.Forms.Button
    Friend WithEvents btnShowMe As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button

End Class
