Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnLabel11 As System.Windows.Forms.Button
    Friend WithEvents btnLabel10 As System.Windows.Forms.Button
    Friend WithEvents btnLabel9 As System.Windows.Forms.Button
    Friend WithEvents btnLabel8 As System.Windows.Forms.Button
    Friend WithEvents btnLabel7 As System.Windows.Forms.Button
    Friend WithEvents btnLabel6 As System.Windows.Forms.Button
    Friend WithEvents btnLabel5 As System.Windows.Forms.Button
    Friend WithEvents btnLabel4 As System.Windows.Forms.Button
    Friend WithEvents btnLabel3 As System.Windows.Forms.Button
    Friend WithEvents btnLabel2 As System.Windows.Forms.Button
    Friend WithEvents btnLabel19 As System.Windows.Forms.Button
    Friend WithEvents btnLabel15 As System.Windows.Forms.Button
    Friend WithEvents btnLabel18 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents dtpExpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpExpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lock1 As System.Windows.Forms.PictureBox
    Friend WithEvents tlpBanner As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbxShowMe As System.Windows.Forms.PictureBox
    Friend WithEvents lblShowMeText As System.Windows.Forms.Label
    Friend WithEvents btnShowMeNext As System.Windows.Forms.Button
    Friend WithEvents btnShowMeBack As System.Windows.Forms.Button
    Friend WithEvents btnShowMeCancel As System.Windows.Forms.Button
    Friend WithEvents tlpTools3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboTBpattern As System.Windows.Forms.ComboBox
    Friend WithEvents cboTBLabel As System.Windows.Forms.ComboBox
    Friend WithEvents tlpTools2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTools1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboTBsize As System.Windows.Forms.ComboBox
    Friend WithEvents cboTBfont As System.Windows.Forms.ComboBox
    Friend WithEvents btnTBbold As System.Windows.Forms.Button
    Friend WithEvents btnTBunderline As System.Windows.Forms.Button
    Friend WithEvents btnTBitalic As System.Windows.Forms.Button
    Friend WithEvents btnTBcolor As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnTBdelete As System.Windows.Forms.Button
    Friend WithEvents btnTBsave As System.Windows.Forms.Button
    Friend WithEvents btnTBtext As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents cboTBzoom As System.Windows.Forms.ComboBox
    Friend WithEvents btnTBimage As System.Windows.Forms.Button
    Friend WithEvents btnTBbarcode As System.Windows.Forms.Button
    Friend WithEvents btnTBbox As System.Windows.Forms.Button

End Class
