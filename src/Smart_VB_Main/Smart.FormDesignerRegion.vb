Imports System.IO.Ports


Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form


#Region " Vom Windows-Formular-Designer generierter Code "

#End Region


End Class
End Namespace
