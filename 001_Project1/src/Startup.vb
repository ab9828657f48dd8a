Module Startup
	' "Project1 counter" opens the counter example; anything else, the analog one.
	Sub Main()
		If Command() = "counter" Then
			System.Windows.Forms.Application.Run(New example_counter)
		Else
			System.Windows.Forms.Application.Run(New exmaple_analog)
		End If
	End Sub
End Module
