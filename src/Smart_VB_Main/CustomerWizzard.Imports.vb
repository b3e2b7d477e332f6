#Region " Imports "

Imports System.Threading
Imports Microsoft.Win32
Imports System.Xml.XPath
Imports System.Xml.Serialization

#End Region 'Imports

Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
	Inherits Form

	#Region "Initialize"

     #End Region

End Class 'CustomerWizzard
End Namespace
