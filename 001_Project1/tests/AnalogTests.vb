' Windows Forms under Mono runs on one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class AnalogTests
	<Fact>
	Public Sub StartShowsTheLevelsUntilStop()
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_CARDS", "EXAM_ANALOG")
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_AIN", "100,110,120,130")
		Environment.SetEnvironmentVariable("TEDIA_DAQ01_CNT", "1000")
		Using form As New Project1.exmaple_analog
			form.Show()
			Dim stopper As New Timer With {.Interval = 300}
			AddHandler stopper.Tick, Sub()
				stopper.Stop()
				form.Command2.PerformClick()
			End Sub
			stopper.Start()
			Dim running = Stopwatch.StartNew()
			form.Command1.PerformClick()
			Assert.Equal({" 100", " 110", " 120", " 130"}, {form.Text1.Text, form.Text2.Text, form.Text3.Text, form.Text4.Text})
			' Counter 0 counts from the start of the acquisition at 1000 a second.
			Assert.InRange(CInt(form.Text5.Text), 1, 1000 * running.Elapsed.TotalSeconds)
			Assert.True(form.Command1.Enabled)
			Assert.False(form.Command2.Enabled)
			form.Close()
		End Using
	End Sub
End Class
