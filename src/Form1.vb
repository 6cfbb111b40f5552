Namespace Kolory
''' <summary>
''' Główne okno programu.
''' </summary>
Public Class Form1
	Inherits Windows.Forms.Form
	
End Class
End Namespace
