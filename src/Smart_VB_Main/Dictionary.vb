Namespace Smart_VB_Main
''' <summary>
''' Anker der Sprachtexte: Dictionary.resx (Englisch) und Dictionary.de/cs/es/hu.resx werden über
''' New ResourceManager(GetType(Dictionary)) gelesen.
''' </summary>
Public Class Dictionary
End Class
End Namespace
