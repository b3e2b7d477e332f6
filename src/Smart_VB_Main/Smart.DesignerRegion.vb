Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

#Region " Von Windows Form Designer generierter Code "

#End Region

End Class
End Namespace
