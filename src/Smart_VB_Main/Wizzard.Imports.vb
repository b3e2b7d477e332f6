Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic 
Imports Microsoft.Win32 
Namespace Smart_VB_Main
Partial Public Class Wizzard
	Inherits System.Windows.Forms.Form
	
End Class
End Namespace
