Public Class CounterTests
	' Lets the forms' timers tick for the given time.
	Private Shared Sub RunEvents(milliseconds As Integer)
		Dim elapsed = Stopwatch.StartNew()
		Do While elapsed.ElapsedMilliseconds < milliseconds
			Application.DoEvents()
			Threading.Thread.Sleep(10)
		Loop
	End Sub

	<Fact>
	Public Sub CountersFollowTheirRatesAndZero()
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_CARDS", "EXAM_COUNTER")
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_CNT", "100,200,-50")
		Using form As New Project1.example_counter
			form.Show()
			RunEvents(1000)
			Dim first = CInt(form.Text1.Text), second = CInt(form.Text2.Text)
			Assert.InRange(first, 1, second - 1)
			' Counting down from zero wraps below the range of 10000 set on load.
			Assert.InRange(CInt(form.Text3.Text), 9000, 9999)
			form.ZeroCNT1.PerformClick()
			RunEvents(300)
			Assert.InRange(CInt(form.Text2.Text), 0, second - 1)
			form.Close()
		End Using
	End Sub

	<Fact>
	Public Sub FailedCallShowsTheDriverMessageAndReturnsFalse()
		Dim shown As String = Nothing
		Dim closer As New Timer With {.Interval = 200}
		AddHandler closer.Tick, Sub()
			closer.Stop()
			Dim box = Application.OpenForms(0)
			shown = box.Text
			box.Close()
		End Sub
		Using form As New Project1.example_counter
			closer.Start()
			Assert.False(form.ResolveError(Project1.Td_Load_Counter(0, 0)))
		End Using
		' The box's title is the driver's message for the code, in ResolveError's pre-filled buffer.
		Assert.Equal("handle not open", shown.TrimEnd())
	End Sub

	<Fact>
	Public Sub CardThatStopsAnsweringPausesPollingUntilTheBoxCloses()
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_CARDS", "EXAM_COUNTER")
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_CNT", "100")
		Dim pausedWhileShown As Boolean
		Dim closer As New Timer With {.Interval = 500}
		Using form As New Project1.example_counter
			form.Show()
			RunEvents(300)
			AddHandler closer.Tick, Sub()
				closer.Stop()
				pausedWhileShown = Not form.ExecuteTimer.Enabled
				' The card answers again, reopened with its counters stopped at 0, and the box closes.
				Project1.Td_Init_Driver(0, "EXAM_COUNTER")
				Application.OpenForms.Cast(Of Form)().Single(Function(box) box IsNot form).Close()
			End Sub
			closer.Start()
			' The card's only handle is 1; closing it makes every call fail.
			Project1.Td_Close_Driver(1)
			RunEvents(1000)
			Assert.True(pausedWhileShown)
			Assert.Equal("0", form.Text1.Text)
			form.Close()
		End Using
	End Sub
End Class
