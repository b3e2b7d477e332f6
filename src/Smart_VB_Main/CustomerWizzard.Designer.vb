Namespace Smart_VB_Main
Partial Class CustomerWizzard
    Inherits System.Windows.Forms.Form

    Friend WithEvents fmCW4Smartcode As System.Windows.Forms.TextBox
    Friend WithEvents TP5 As System.Windows.Forms.TabPage
    Friend WithEvents fmCCWT5 As System.Windows.Forms.Label
    Friend WithEvents bCW5Exit As System.Windows.Forms.Button
    Friend WithEvents bCW5New As System.Windows.Forms.Button
    Friend WithEvents lbCW5Text1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW5Text2 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text9 As System.Windows.Forms.Label
    Friend WithEvents fmCW1Button9 As System.Windows.Forms.RadioButton
    Friend WithEvents lbCW32Smiley As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW1Button10 As System.Windows.Forms.RadioButton
    Friend WithEvents TP6 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lbCW6Text5 As System.Windows.Forms.Label
    Friend WithEvents lbCW6Text1 As System.Windows.Forms.Label
    Friend WithEvents lbCW6Text4 As System.Windows.Forms.Label
    Friend WithEvents lbCW6Text2 As System.Windows.Forms.Label
    Friend WithEvents bCW6Back As System.Windows.Forms.Button
    Friend WithEvents bCW6Save As System.Windows.Forms.Button
    Friend WithEvents lbCW6Text3 As System.Windows.Forms.Label
    Friend WithEvents fmCCWT6 As System.Windows.Forms.Label
    Friend WithEvents fmCW6OK1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW6OK2 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW6OK3 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW32Error As System.Windows.Forms.TextBox
    Friend WithEvents lbCW6Text6 As System.Windows.Forms.Label
End Class
End Namespace
