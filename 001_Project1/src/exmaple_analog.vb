' Opens a data-acquisition card named EXAM_ANALOG when the form loads and, on Command1, configures
' five acquisition slots, a scan counter and a 50 ms cycle before starting measurement. It then
' polls the card's buffer and shows values for each of the five slots in five text boxes. The
' polling loop runs on the UI thread and processes Command2 and form closing only through
' DoEvents, which let those handlers clear the flags that end it. Ihandle is filled at load and
' passed to every later card call.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Friend Class exmaple_analog
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Handle filled by Td_Init_Driver at load and passed to every other card call.
    ''' </summary>
    Dim Ihandle As Integer
    ''' <summary>
    ''' The read loop continues only while both are True: Fis_open after a successful init,
    ''' Fis_running from start until Command2 or closing.
    ''' </summary>
    Dim Fis_open, Fis_running As Boolean

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim dwValue(1000) As Integer
        Dim dwCountsValue As Integer
        Dim Trows As Integer
        Dim index_ch As Integer
        Dim dCycleTime As Double
        Dim Ierror As Integer
        Const NumberOfChannels As Integer = 5
        Dim Time As Double

        ' Slots 0 to 3 are configured here; the fifth slot, index 4, is configured separately
        ' after the loop.
        For index_ch = 0 To 3
            'inicializace analogictych vstupnich kanalu
            Ierror = Td_Config_Acquisition(Ihandle, index_ch, 0, index_ch, NumberOfChannels) '1000 vzorku v bufferu
            If Ierror <> 0 Then
                Ierror = MsgBox("Nezdarena inicializace karty!", 0, "")
                Exit Sub
            End If
        Next

        Ierror = Td_Config_Acquisition(Ihandle, 256, 0, 4, NumberOfChannels)
        If Ierror <> 0 Then
            Ierror = MsgBox("Nezdarena inicializace karty!", 0, "")
            Exit Sub

        End If

        'citac
        Ierror = Td_Config_ScanCounter(Ihandle, 1, 0)
        If Ierror <> 0 Then
            Ierror = MsgBox("Nepodarilo se nastavit citac!", 0, "")
            Exit Sub
        End If

        'nastaveni casu prevzorkovani
        Time = 0
        dCycleTime = 50 'ms
        Ierror = Td_Config_Timing_Acquisition(Ihandle, dCycleTime, Time)
        If Ierror <> 0 Then
            Ierror = MsgBox("Nepodarilo se nastavit frekvenci casovace!", 0, "")
            Exit Sub
        End If

        'Start mereni
        Ierror = Td_Start_Acquisition(Ihandle, 2)
        If Ierror <> 0 Then
            Ierror = MsgBox("Nepodarilo se odstartovat mereni!", 0, "")
            Exit Sub
        End If

        'Cyklus snimani
        Trows = 0
        'Funkce pro nacitani dat z FIFO. Ocekava se, ze Vasim nejaky vykreslovaci kod.  
        Fis_running = True
        Command1.Enabled = False
        Command2.Enabled = True
        ' Command2 clears Fis_running and closing clears both flags, so the loop ends on its next
        ' check.
        While (Fis_running And Fis_open)
            'cteni bufferu
            Ierror = Td_Get_Buffer_Data(Ihandle, dwValue(0), 1000, Trows)
            If Ierror <> 0 Then
                Ierror = MsgBox("Nepodarilo se namerit hodnoty!", 0, "")
                Exit Sub
            End If

            ' Integer division counts only complete scans of five values: Trows = 12 gives 2
            ' scans, so values 0 to 9 are shown and the last 2 are skipped.
            dwCountsValue = Trows \ NumberOfChannels
            If dwCountsValue > 0 Then
                For index_ch = 0 To dwCountsValue - 1
                    ' Each scan overwrites the boxes, so after the loop they hold the last
                    ' complete scan; Refresh repaints every scan.
                    Text1.Text = Str(dwValue(index_ch * NumberOfChannels + 0))
                    Text2.Text = Str(dwValue(index_ch * NumberOfChannels + 1))
                    Text3.Text = Str(dwValue(index_ch * NumberOfChannels + 2))
                    Text4.Text = Str(dwValue(index_ch * NumberOfChannels + 3))
                    Text5.Text = Str(dwValue(index_ch * NumberOfChannels + 4))
                    Text1.Refresh()
                    Text2.Refresh()
                    Text3.Refresh()
                    Text4.Refresh()
                    Text5.Refresh()
                Next index_ch
            End If

            ' Without DoEvents, clicks and closing would never be processed, so nothing could stop
            ' the loop.
            System.Windows.Forms.Application.DoEvents()
            'loop
        End While

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim Ierror As Integer
        'Zastavit snimani
        Ierror = Td_Stop_Acquisition(Ihandle)
        If Ierror <> 0 Then
            Ierror = MsgBox("Nezdarilo se zastavit mereni!", 0, "")
            Exit Sub
        End If

        ' Reached only when stopping succeeds; otherwise the read loop keeps going and Start stays
        ' disabled.
        Command1.Enabled = True
        Command2.Enabled = False
        Fis_running = False
    End Sub

    Private Sub exmaple_analog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ierror As Integer

        ' Called with fixed arguments before the driver opens; any nonzero result ends the
        ' application.
        Ierror = Td_Get_ErrorMessage(10000, "12", "13")
        If Ierror <> 0 Then
            Ierror = MsgBox("Nenalezena použitelné zařízení pro tento příklad, pojmenujte kartu EXAM_ANALOG!", 0, "")
            End
        End If

        'Inicializace karty
        '	In the LIB - int Td_Init_Driver (int * Ihandle, char *sJmeno);
        Ierror = Td_Init_Driver(Ihandle, "EXAM_ANALOG")
        If Ierror <> 0 Then
            Ierror = MsgBox("Nenalezena použitelné zařízení pro tento příklad, pojmenujte kartu EXAM_ANALOG!", 0, "")
            End
        End If
        ' Set only after a successful init, because every failure above ends the application
        ' first.
        Fis_open = True

    End Sub
    Private Sub exmaple_analog_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Ierror As Integer

        ' The driver is closed only if it was opened; a close failure is reported, but the flags
        ' are still cleared and closing continues.
        If Fis_open = True Then
            Ierror = Td_Close_Driver(Ihandle)
            If Ierror <> 0 Then
                Ierror = MsgBox("Nepodarilo se ukoncit spojeni s kartou!", 0, "")

            End If
            Fis_running = False
            Fis_open = False

        End If
    End Sub
End Class
