Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

End Class
End Namespace
