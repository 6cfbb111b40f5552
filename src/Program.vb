' Runs the form only if this process creates the named mutex first; later launches just show a
' message.
Namespace Kolory
Module Program
	''' <summary>
	''' Punkt wejścia dla programu.
	''' </summary>
	<STAThread>
	Public Sub Main()
		MsgBox("Program.Main")
		
		Dim utworzonoNowy As Boolean
		Dim mutex As New Threading.Mutex(True, "UnikalnaNazwaMutexu", utworzonoNowy)
		
		If utworzonoNowy Then
			Windows.Forms.Application.Run(New Form1)
			' Keeps the mutex reachable until Run returns, so it stays owned while the form is
			' open.
			GC.KeepAlive(mutex)
		Else
			MsgBox("Inna instancja tej aplikacji jest już uruchomiona")
		End If
	End Sub
	
End Module
End Namespace
