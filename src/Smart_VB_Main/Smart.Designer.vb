Namespace Smart_VB_Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Smart
    Inherits System.Windows.Forms.Form

    Friend WithEvents fmTable1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbPIDExtIstAnf As System.Windows.Forms.Label
End Class
End Namespace
