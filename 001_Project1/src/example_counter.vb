Option Strict Off
Option Explicit On
Friend Class example_counter
	Inherits System.Windows.Forms.Form
	
	Private Ihandle As Integer 'identifikátor karty
	Private Fis_open As Boolean 'příznak úspěšného otevření karty
	
	'Pokud není výsledek Td_ takový, jaký má být, zobrazí chybové hlášení
	Public Function ResolveError(ByRef result_ As Short) As Boolean
		Dim Serror1 As String
		Dim Serror2 As String
		
		'Rezervace prostoru pro bufery
		'Serror1 obsahuje obecný text
		Serror1 = "                            "
		'Serror2 obsahuje upřesňující text
		Serror2 = "                                                                                  "
		
		' Zero from the driver means success; any nonzero code shows the message and returns
		' False.
		ResolveError = True
		
		'Pokud není výsledek Td_ takový, jaký má být, zobrazí chybové hlášení
		If result_ Then
			'Načtení textové podoby chybového hlášení
			result_ = Td_Get_ErrorMessage(result_, Serror1, Serror2)
			' result_ is ByRef, so a caller passing a variable gets it replaced by the message box
			' answer; every caller here passes a call result.
			result_ = MsgBox(Serror1, MsgBoxStyle.OkOnly, Serror2)
			ResolveError = False
		End If
	End Function
	
	'Vynulování daného čítače, předpokládá odstartovaný čítač
	'Slouží pro vynulování obsahu spočítaného při odstartování
	Public Sub ClearCounter(ByRef counter As Short)
		Dim contents As Integer
		
		contents = 0
		
		' The save runs only after a successful set, so one failure shows one message.
		If ResolveError(Td_Set_Counter(Ihandle, counter, contents, 1)) Then
			Call ResolveError(Td_Save_Counter(Ihandle))
		End If
	End Sub
	
    Private Sub ExecuteTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExecuteTimer.Tick
        Dim buffer As Integer

        ' If the load fails, no box is updated this tick; a failed read leaves only its own box at
        ' the last value. Polling pauses while a tick runs, so a failing card shows one error box at
        ' a time.
        ExecuteTimer.Enabled = False
        If ResolveError(Td_Load_Counter(Ihandle, 0)) Then
            If ResolveError(Td_Get_Counter(Ihandle, 0, buffer, 1, 0)) Then
                Text1.Text = CStr(buffer)
            End If
            If ResolveError(Td_Get_Counter(Ihandle, 1, buffer, 1, 0)) Then
                Text2.Text = CStr(buffer)
            End If
            If ResolveError(Td_Get_Counter(Ihandle, 2, buffer, 1, 0)) Then
                Text3.Text = CStr(buffer)
            End If
        End If
        ExecuteTimer.Enabled = True
    End Sub

    Private Sub example_counter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim res As Integer    'výsledky Td_
        'Bude používat pouze první tři čítače
        'tak jako v předchozím příkladu
        Dim counter As Integer  'proměnná používaná jako index čítače

        'Inicializace a zjištění jména karty s přiřazeným jménem EXAM_COUNTER
        res = Td_Init_Driver(Ihandle, "EXAM_COUNTER")
        ' End stops the program at once, before Fis_open is set.
        If res Then
            res = MsgBox("Nenalezena použitelné zařízení pro tento příklad, pojmenujte kartu EXAM_COUNTER!", , "")
            End
        End If

        Fis_open = True

        'Nastavení a odstartování tří obousměrných čítačů
        counter = 0
        Do While counter <= 2
            If Not ResolveError(Td_Set_Counter_Parameters(Ihandle, counter, SET_CNT_CWReg, 5)) Then GoTo Proc_end
            If Not ResolveError(Td_Set_Counter_Parameters(Ihandle, counter, SET_CNT_range, 10000)) Then GoTo Proc_end
            If Not ResolveError(Td_Save_Counter_Parameters(Ihandle)) Then GoTo Proc_end
            If Not ResolveError(Td_Start_Counter(Ihandle, counter)) Then GoTo Proc_end
            If Not ResolveError(Td_Save_StartStop_Counter(Ihandle)) Then GoTo Proc_end
            ' Clearing needs a started counter, so it must follow the start/stop save; a failed
            ' clear does not stop the loop.
            Call ClearCounter(CShort(counter))
            counter = counter + 1
        Loop
        ' Reached only when all three counters started; any earlier failure leaves the timer off
        ' and the card open until the form closes.
        ExecuteTimer.Enabled = True
        Return
Proc_end:
    End Sub

    Private Sub example_counter_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Ib As Integer 'pomocný Integer pro komunikaci s driverem

        ' Stop polling first so no tick uses the handle after it is closed.
        ExecuteTimer.Enabled = False

        If Fis_open Then
            'Uzavření karty
            Ib = Td_Close_Driver(Ihandle)
            If Ib Then
                Ib = MsgBox("Nepodarilo se ukoncit spojeni s kartou!", , "")
            End If
            ' Cleared even when closing failed, so the close is never retried, and the form still
            ' closes.
            Fis_open = False
        End If
    End Sub

    Private Sub ZeroCNT0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZeroCNT0.Click
        Call ClearCounter(0)
    End Sub

    Private Sub ZeroCNT1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZeroCNT1.Click
        Call ClearCounter(1)
    End Sub

    Private Sub ZeroCNT2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZeroCNT2.Click
        Call ClearCounter(2)
    End Sub
End Class
