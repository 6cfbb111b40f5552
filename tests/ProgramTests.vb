Public Class ProgramTests
	''' <summary>
	''' Uruchamia Kolory.Program.Main jak program i zwraca okna, które otworzył, po kolei; każde zamyka.
	''' </summary>
	Private Shared Function UruchomMain() As List(Of Form)
		Dim okna As New List(Of Form)
		Dim zamknij As EventHandler = Sub()
			For Each okno As Form In Application.OpenForms.Cast(Of Form).ToList()
				If Not okna.Contains(okno) Then okna.Add(okno)
				okno.Close()
			Next
		End Sub
		' Main zostawia swój mutex finalizatorowi: niech nazwa zniknie przed kolejnym startem.
		GC.Collect()
		GC.WaitForPendingFinalizers()
		AddHandler Application.Idle, zamknij
		Try
			Kolory.Program.Main()
		Finally
			RemoveHandler Application.Idle, zamknij
		End Try
		Return okna
	End Function
	
	<Fact>
	Public Sub StartPokazujeKomunikatPotemForm1()
		Dim okna = UruchomMain()
		Assert.Equal(2, okna.Count)
		Assert.IsNotType(Of Kolory.Form1)(okna(0))
		Assert.IsType(Of Kolory.Form1)(okna(1))
	End Sub
	
	<Fact>
	Public Sub DrugaInstancjaPokazujeKomunikatBezForm1()
		Using mutex As New Threading.Mutex(True, "UnikalnaNazwaMutexu")
			Dim okna = UruchomMain()
			Assert.Equal(2, okna.Count)
			Assert.DoesNotContain(okna, Function(okno) TypeOf okno Is Kolory.Form1)
			mutex.ReleaseMutex()
		End Using
	End Sub
	
End Class
