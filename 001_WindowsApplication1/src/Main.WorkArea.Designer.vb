Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpWorkArea As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnTab1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents tlpTabs As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnTab5 As System.Windows.Forms.Button
    Friend WithEvents btnTab4 As System.Windows.Forms.Button
    Friend WithEvents btnTab3 As System.Windows.Forms.Button
    Friend WithEvents btnTab2 As System.Windows.Forms.Button
    Friend WithEvents pbxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents tlpWork As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpWorkMiddle As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtLine13 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine12 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine11 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine10 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine9 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine6 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLine1 As System.Windows.Forms.TextBox
    Friend WithEvents tlpWorkRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpWorkLeft As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents tlpWorkRightTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MetaDraw1 As WELRONEX.MetaDraw.MetaDraw
    Friend WithEvents cboLine15 As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblShowMeTitle As System.Windows.Forms.Label
    Friend WithEvents btnLabel1 As System.Windows.Forms.Button
    Friend WithEvents btnLabel14 As System.Windows.Forms.Button
    Friend WithEvents btnLabel13 As System.Windows.Forms.Button
    Friend WithEvents btnLabel12 As System.Windows.Forms.Button
#End Region

End Class
