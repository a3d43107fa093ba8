' Manages a clock device through a serial port and keeps a table of named dates in an OleDb
' database. Each device button opens SerialPort1 and sends a one-letter command: 'S' reads
' settings, 'W' writes settings, 'O' sets the time, 'Q' leaves USB handling and 'F' uploads the
' dates. It then waits up to two seconds for the same letter to come back, moves bytes one at a
' time with each one echoed, and closes the port. The settings block lives in datiSveglie, which
' the option lists, the read and write handlers and the date upload all share. LostFocus handlers
' keep typed values in range before they are packed into bytes, and a timer keeps the PC time on
' screen.
Imports System.IO.Ports
Imports System.Data.OleDb

Public Class frmClock
    ''' <summary>
    ''' Holds the bytes sent by the 'O' command at indexes 0 to 6: second, minute, hour, weekday,
    ''' day, month and two-digit year. Every field except the weekday holds its decimal digits
    ''' packed as hex nibbles.
    ''' </summary>
    Dim datiClock(7) As Byte
    ''' <summary>
    ''' Holds the settings block exchanged by 'S' and 'W' at indexes 0 to 14. Each alarm takes three
    ''' bytes in turn (minute, hour and mode), followed by a check byte, the language (1-based), the
    ''' backlight flag, the minimum and maximum brightness and the cursor position.
    ''' btAggiornaCF_Click also uses indexes 0 to 5 as its per-record buffer, so they keep the last
    ''' uploaded record until a receive or update rewrites them.
    ''' </summary>
    Dim datiSveglie(15) As Byte
    ''' <summary>
    ''' Holds the index of the port currently applied to SerialPort1.
    ''' cbPortName_SelectedIndexChanged compares the new selection with it and skips reconfiguring
    ''' when the selection has not moved.
    ''' </summary>
    Dim indexCom As Integer
    Dim SerialePortName As String

    ''' <summary>
    ''' Fills the clock display from the PC time and zero-pads each number below 10 to two
    ''' characters, so minute 5 shows as "05". The four-digit year passes through unchanged.
    ''' </summary>
    Private Sub CaricaDatario()
        If Len(CStr(DateAndTime.TimeOfDay.Second)) = 1 Then
            txSecondi.Text = "0" & DateAndTime.TimeOfDay.Second
        Else
            txSecondi.Text = DateAndTime.TimeOfDay.Second
        End If
        If Len(CStr(DateAndTime.TimeOfDay.Minute)) = 1 Then
            txMinuti.Text = "0" & DateAndTime.TimeOfDay.Minute
        Else
            txMinuti.Text = DateAndTime.TimeOfDay.Minute
        End If
        If Len(CStr(DateAndTime.TimeOfDay.Hour)) = 1 Then
            txOra.Text = "0" & DateAndTime.TimeOfDay.Hour
        Else
            txOra.Text = DateAndTime.TimeOfDay.Hour
        End If
        ' DayOfWeek counts from Sunday, and each value is mapped to its Italian name.
        Select Case DateAndTime.Now.DayOfWeek
            Case DayOfWeek.Sunday
                txGsett.Text = "Domenica"
            Case DayOfWeek.Monday
                txGsett.Text = "Lunedì"
            Case DayOfWeek.Tuesday
                txGsett.Text = "Martedì"
            Case DayOfWeek.Wednesday
                txGsett.Text = "Mercoledì"
            Case DayOfWeek.Thursday
                txGsett.Text = "Giovedì"
            Case DayOfWeek.Friday
                txGsett.Text = "Venerdì"
            Case DayOfWeek.Saturday
                txGsett.Text = "Sabato"
        End Select
        If Len(CStr(DateAndTime.Today.Day)) = 1 Then
            txGiorno.Text = "0" & DateAndTime.Today.Day
        Else
            txGiorno.Text = DateAndTime.Today.Day
        End If
        If Len(CStr(DateAndTime.Today.Month)) = 1 Then
            txMese.Text = "0" & DateAndTime.Today.Month
        Else
            txMese.Text = DateAndTime.Today.Month
        End If
        If Len(CStr(DateAndTime.Today.Year)) = 1 Then
            txAnno.Text = "0" & DateAndTime.Today.Year
        Else
            txAnno.Text = DateAndTime.Today.Year
        End If
    End Sub
    ''' <summary>
    ''' Loads the QueryCF rows, fills the option lists, gives each empty field its default and
    ''' configures the serial port. The three mode lists share one order, so a mode's index is the
    ''' byte sent for it: 0 off, 1 always, 2 once, 3 Monday to Friday, 4 Monday to Saturday.
    ''' </summary>
    Private Sub frmClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.QueryCFTableAdapter.Fill(Me.ClockDataSet.QueryCF)
        ' The order of this list matters because cbLingua_SelectedIndexChanged stores index + 1,
        ' which makes Italian 1, English 2 and German 3.
        cbLingua.Items.Add("Italiano")
        cbLingua.Items.Add("Inglese")
        cbLingua.Items.Add("Tedesco")
        cbLingua.SelectedIndex = 0

        cbSV1.Items.Add("Disattivata")
        cbSV1.Items.Add("Sempre")
        cbSV1.Items.Add("Una Volta")
        cbSV1.Items.Add("LUN-VEN")
        cbSV1.Items.Add("LUN-SAB")
        cbSV1.SelectedIndex = 0

        cbSV2.Items.Add("Disattivata")
        cbSV2.Items.Add("Sempre")
        cbSV2.Items.Add("Una Volta")
        cbSV2.Items.Add("LUN-VEN")
        cbSV2.Items.Add("LUN-SAB")
        cbSV2.SelectedIndex = 0

        cbSV3.Items.Add("Disattivata")
        cbSV3.Items.Add("Sempre")
        cbSV3.Items.Add("Una Volta")
        cbSV3.Items.Add("LUN-VEN")
        cbSV3.Items.Add("LUN-SAB")
        cbSV3.SelectedIndex = 0
        If txSV1ore.Text = "" Then
            txSV1ore.Text = "00"
        End If
        If txSV1min.Text = "" Then
            txSV1min.Text = "00"
        End If
        If txSV2ore.Text = "" Then
            txSV2ore.Text = "00"
        End If
        If txSV2min.Text = "" Then
            txSV2min.Text = "00"
        End If
        If txSV3ore.Text = "" Then
            txSV3ore.Text = "00"
        End If
        If txSV3min.Text = "" Then
            txSV3min.Text = "00"
        End If
        If txMin.Text = "" Then
            txMin.Text = "0"
        End If
        If txMax.Text = "" Then
            txMax.Text = "0"
        End If
        If txCurpos.Text = "" Then
            txCurpos.Text = "16"
        End If

        Dim NomePorta As String = Nothing
        ' With no port listed, the port keeps its own default name.
        SerialePortName = SerialPort1.PortName
        ' After the loop NomePorta holds the last name enumerated, so the last port found is the
        ' one selected and used.
        For Each NomePorta In My.Computer.Ports.SerialPortNames
            cbPortName.Items.Add(NomePorta)
            SerialePortName = NomePorta
        Next
        ' indexCom is set before SelectedIndex is assigned. The SelectedIndexChanged event raised
        ' by that assignment then finds the two indexes equal and does not reconfigure the port.
        indexCom = cbPortName.FindStringExact(NomePorta)
        cbPortName.SelectedIndex = indexCom

        ' The line runs at 9600 baud with 8 data bits, no parity, one stop bit and no flow
        ' control; cbPortName_SelectedIndexChanged applies the same values.
        With SerialPort1
            .PortName = SerialePortName
            .BaudRate = 9600
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = Handshake.None
        End With
    End Sub

    ''' <summary>
    ''' Refreshes the displayed PC time and date on every tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        CaricaDatario()
    End Sub

    ''' <summary>
    ''' Each alarm's mode byte follows its list straight away. btAggiornaSveglie_Click rewrites the
    ''' same index from the list before sending in any case.
    ''' </summary>
    Private Sub cbSV1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSV1.SelectedIndexChanged
        datiSveglie(2) = cbSV1.SelectedIndex
    End Sub

    Private Sub cbSV2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSV2.SelectedIndexChanged
        datiSveglie(5) = cbSV2.SelectedIndex
    End Sub

    Private Sub cbSV3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSV3.SelectedIndexChanged
        datiSveglie(8) = cbSV3.SelectedIndex
    End Sub

    Private Sub cbLingua_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLingua.SelectedIndexChanged
        datiSveglie(10) = cbLingua.SelectedIndex + 1
    End Sub

    Private Sub txSV1ore_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSV1ore.LostFocus
        If txSV1ore.Text = "" Then
            txSV1ore.Text = "00"
            Exit Sub
        End If
        ' The accepted range is 0 to 23. A value that is out of range or not a number is replaced
        ' with "00" and focus returns to the field. A single digit is then padded to two.
        If Not IsNumeric(txSV1ore.Text) OrElse CInt(txSV1ore.Text) < 0 OrElse CInt(txSV1ore.Text) > 23 Then
            MsgBox("Valore: " & txSV1ore.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 23", MsgBoxStyle.OkOnly, "Errore Ore Sveglia 1")
            txSV1ore.Text = "00"
            txSV1ore.Focus()
        End If
        If Len(Trim(txSV1ore.Text)) = 1 Then
            txSV1ore.Text = "0" & txSV1ore.Text
        End If
    End Sub

    Private Sub txSV2ore_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSV2ore.LostFocus
        If txSV2ore.Text = "" Then
            txSV2ore.Text = "00"
            Exit Sub
        End If
        If Not IsNumeric(txSV2ore.Text) OrElse CInt(txSV2ore.Text) < 0 OrElse CInt(txSV2ore.Text) > 23 Then
            MsgBox("Valore: " & txSV2ore.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 23", MsgBoxStyle.OkOnly, "Errore Ore Sveglia 2")
            txSV2ore.Text = "00"
            txSV2ore.Focus()
        End If
        If Len(Trim(txSV2ore.Text)) = 1 Then
            txSV2ore.Text = "0" & txSV2ore.Text
        End If
    End Sub

    Private Sub txSV3ore_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSV3ore.LostFocus
        If txSV3ore.Text = "" Then
            txSV3ore.Text = "00"
            Exit Sub
        End If
        If Not IsNumeric(txSV3ore.Text) OrElse CInt(txSV3ore.Text) < 0 OrElse CInt(txSV3ore.Text) > 23 Then
            MsgBox("Valore: " & txSV3ore.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 23", MsgBoxStyle.OkOnly, "Errore Ore Sveglia 3")
            txSV3ore.Text = "00"
            txSV3ore.Focus()
        End If
        If Len(Trim(txSV3ore.Text)) = 1 Then
            txSV3ore.Text = "0" & txSV3ore.Text
        End If
    End Sub

    ''' <summary>
    ''' Minute fields follow the same rule as the hour fields but with the range 0 to 59. "7"
    ''' becomes "07", while "75" becomes "00" after a warning and focus goes back to the field.
    ''' </summary>
    Private Sub txSV1min_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSV1min.LostFocus
        If txSV1min.Text = "" Then
            txSV1min.Text = "00"
            Exit Sub
        End If
        If Not IsNumeric(txSV1min.Text) OrElse CInt(txSV1min.Text) < 0 OrElse CInt(txSV1min.Text) > 59 Then
            MsgBox("Valore: " & txSV1min.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 59", MsgBoxStyle.OkOnly, "Errore Minuti Sveglia 1")
            txSV1min.Text = "00"
            txSV1min.Focus()
        End If
        If Len(Trim(txSV1min.Text)) = 1 Then
            txSV1min.Text = "0" & txSV1min.Text
        End If
    End Sub

    Private Sub txSV2min_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSV2min.LostFocus
        If txSV2min.Text = "" Then
            txSV2min.Text = "00"
            Exit Sub
        End If
        If Not IsNumeric(txSV2min.Text) OrElse CInt(txSV2min.Text) < 0 OrElse CInt(txSV2min.Text) > 59 Then
            MsgBox("Valore: " & txSV2min.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 59", MsgBoxStyle.OkOnly, "Errore Minuti Sveglia 2")
            txSV2min.Text = "00"
            txSV2min.Focus()
        End If
        If Len(Trim(txSV2min.Text)) = 1 Then
            txSV2min.Text = "0" & txSV2min.Text
        End If
    End Sub

    Private Sub txSV3min_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSV3min.LostFocus
        If txSV3min.Text = "" Then
            txSV3min.Text = "00"
            Exit Sub
        End If
        If Not IsNumeric(txSV3min.Text) OrElse CInt(txSV3min.Text) < 0 OrElse CInt(txSV3min.Text) > 59 Then
            MsgBox("Valore: " & txSV3min.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 59", MsgBoxStyle.OkOnly, "Errore Minuti Sveglia 3")
            txSV3min.Text = "00"
            txSV3min.Focus()
        End If
        If Len(Trim(txSV3min.Text)) = 1 Then
            txSV3min.Text = "0" & txSV3min.Text
        End If
    End Sub

    ''' <summary>
    ''' Reads the clock's settings block. It sends 'S', expects 'S' back within two seconds, then
    ''' reads the bytes and spreads them over the alarm, language, backlight, brightness and cursor
    ''' controls.
    ''' </summary>
    Private Sub btRiceviSveglie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRiceviSveglie.Click
        ' When Open fails, the handler shows the error and leaves. The Finally also runs on that
        ' path, so the user sees the port-name message as well.
        Try
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(Err().Description)
            Exit Sub
        Finally
            If Not (SerialPort1.IsOpen) Then
                MsgBox("La porta seriale " & SerialPort1.PortName & " Non può essere aperta!", vbExclamation, "Errore")
            End If
        End Try

        SerialPort1.Write("S")
        Dim bu As Integer = -1 ' asume un valore impossibile da confondersi
        ' con un byte in ingresso.
        SerialPort1.ReadTimeout = 2000

        Try
            bu = SerialPort1.ReadByte()
        Catch ex As TimeoutException
            If bu = -1 Then
                SerialPort1.Close()
                MsgBox("Errore di ricezione, probabile orologio non connesso via USB", vbCritical, "Gestione USB")
                Exit Sub
            End If
        Finally
            ' The data reads that follow block until the clock answers.
            SerialPort1.ReadTimeout = SerialPort.InfiniteTimeout
        End Try

        ' A wrong echo is only reported; the block is still read afterwards.
        If bu <> AscW("S") Then
            MsgBox("Errore Ricezione", vbCritical, "Ricezione sveglie")
        End If
        ' Reads 15 bytes into indexes 0 to 14, in the same layout that btAggiornaSveglie_Click
        ' writes. Each read waits with no time limit.
        Dim i As Integer = 0
        Do
            datiSveglie(i) = SerialPort1.ReadByte()
            i = i + 1
        Loop Until i > 14
        SerialPort1.Close()
        ' Bytes arrive as plain binary numbers and are shown zero-padded, so 7 shows as "07"; this
        ' is not the packed-hex form used for the clock time.
        txSV1min.Text = IIf(Len(CStr(datiSveglie(0))) = 1, "0" & datiSveglie(0), CStr(datiSveglie(0)))
        txSV1ore.Text = IIf(Len(CStr(datiSveglie(1))) = 1, "0" & datiSveglie(1), CStr(datiSveglie(1)))

        txSV2min.Text = IIf(Len(CStr(datiSveglie(3))) = 1, "0" & datiSveglie(3), CStr(datiSveglie(3)))
        txSV2ore.Text = IIf(Len(CStr(datiSveglie(4))) = 1, "0" & datiSveglie(4), CStr(datiSveglie(4)))

        txSV3min.Text = IIf(Len(CStr(datiSveglie(6))) = 1, "0" & datiSveglie(6), CStr(datiSveglie(6)))
        txSV3ore.Text = IIf(Len(CStr(datiSveglie(7))) = 1, "0" & datiSveglie(7), CStr(datiSveglie(7)))
        ' The check byte is shown exactly as received; the update always sends &HFF in this slot.
        txCheck.Text = datiSveglie(9)
        ' Assigning SelectedIndex raises the lists' SelectedIndexChanged handlers, which write the
        ' same values back into datiSveglie.
        cbSV1.SelectedIndex = datiSveglie(2)
        cbSV2.SelectedIndex = datiSveglie(5)
        cbSV3.SelectedIndex = datiSveglie(8)
        ' The language byte is 1-based. A received 0 gives index -1, which leaves no language
        ' selected.
        cbLingua.SelectedIndex = datiSveglie(10) - 1
        If datiSveglie(11) = 0 Then
            ckLum.Checked = False
        Else
            ckLum.Checked = True
        End If
        txMin.Text = datiSveglie(12)
        txMax.Text = datiSveglie(13)
        txCurpos.Text = datiSveglie(14)
    End Sub

    ''' <summary>
    ''' Writes the settings block to the clock with command 'W', after rebuilding all 15 bytes from
    ''' the controls. Text fields convert implicitly from decimal strings, so "07" becomes 7 and not
    ''' the packed-hex form.
    ''' </summary>
    Private Sub btAggiornaSveglie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAggiornaSveglie.Click
        datiSveglie(0) = Trim(txSV1min.Text)
        datiSveglie(1) = Trim(txSV1ore.Text)
        datiSveglie(2) = cbSV1.SelectedIndex
        datiSveglie(3) = Trim(txSV2min.Text)
        datiSveglie(4) = Trim(txSV2ore.Text)
        datiSveglie(5) = cbSV2.SelectedIndex
        datiSveglie(6) = Trim(txSV3min.Text)
        datiSveglie(7) = Trim(txSV3ore.Text)
        datiSveglie(8) = cbSV3.SelectedIndex
        datiSveglie(9) = &HFF
        datiSveglie(10) = cbLingua.SelectedIndex + 1
        If ckLum.Checked Then
            datiSveglie(11) = 1
        Else
            datiSveglie(11) = 0
        End If
        datiSveglie(12) = Trim(txMin.Text)
        datiSveglie(13) = Trim(txMax.Text)
        datiSveglie(14) = Trim(txCurpos.Text)

        Try
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(Err().Description)
            Exit Sub
        Finally
            If Not (SerialPort1.IsOpen) Then
                MsgBox("La porta seriale " & SerialPort1.PortName & " Non può essere aperta!", vbExclamation, "Errore")
            End If
        End Try
        ' This is the same handshake as in the receive: the clock must echo 'W' within two
        ' seconds.
        SerialPort1.Write("W")
        Dim bu As Integer = -1 ' Assume un valore impossibile da confondersi
        ' con un byte in ingresso.
        SerialPort1.ReadTimeout = 2000

        Try
            bu = SerialPort1.ReadByte()
        Catch ex As TimeoutException
            If bu = -1 Then
                SerialPort1.Close()
                MsgBox("Errore di trasmissione, probabile orologio non connesso via USB", vbCritical, "Gestione USB")
                Exit Sub
            End If
        Finally
            SerialPort1.ReadTimeout = SerialPort.InfiniteTimeout
        End Try

        If bu <> AscW("W") Then
            MsgBox("Errore Trasmissione", vbCritical, "Aggiornamento sveglie")
        End If
        ' Each byte is written on its own, and the clock's echo is read back with no time limit
        ' before the next one goes. A mismatch is reported and the loop goes on, so the closing
        ' success message appears even after reported mismatches.
        Dim i As Integer = 0
        Do
            SerialPort1.Write(datiSveglie, i, 1)
            bu = CByte(SerialPort1.ReadByte())
            If datiSveglie(i) <> bu Then
                MsgBox("Errore Trasmissione" & vbCrLf & "Valore trasmesso: " & datiSveglie(i) & vbCrLf & "Valore ricevuto: " & bu, vbCritical, "Aggiornamento sveglie")
            End If
            i = i + 1
        Loop Until i > 14
        SerialPort1.Close()
        MsgBox("Dati sveglie trasmessi correttamente", vbInformation, "Trasmissione Sveglie")
    End Sub

    ''' <summary>
    ''' Sends 'Q' and expects 'Q' back within two seconds, then sends a second 'Q' before closing
    ''' the port.
    ''' </summary>
    Private Sub btUscitaUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUscitaUSB.Click
        Try
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(Err().Description)
            Exit Sub
        Finally
            If Not (SerialPort1.IsOpen) Then
                MsgBox("La porta seriale " & SerialPort1.PortName & " Non può essere aperta!", vbExclamation, "Errore")
            End If
        End Try
        SerialPort1.Write("Q")
        Dim bu As Integer = -1 ' Assume un valore impossibile da confondersi
        ' con un byte in ingresso.
        SerialPort1.ReadTimeout = 2000

        Try
            bu = SerialPort1.ReadByte()
        Catch ex As TimeoutException
            If bu = -1 Then
                SerialPort1.Close()
                MsgBox("Errore di trasmissione, probabile orologio non connesso via USB", vbCritical, "Gestione USB")
                Exit Sub
            End If
        Finally
            SerialPort1.ReadTimeout = SerialPort.InfiniteTimeout
        End Try

        If bu <> AscW("Q") Then
            MsgBox("Errore uscita orologio da gestione USB")
        End If
        SerialPort1.Write("Q")
        SerialPort1.Close()
        MsgBox("L'Orologio è stato scollegato dalla porta USB", vbExclamation, "Uscita USB")
    End Sub

    ''' <summary>
    ''' Sets the clock from the PC time with command 'O'. Each number is written in decimal and read
    ''' back as hex, which packs two decimal digits into one byte: second 37 becomes "&amp;H37",
    ''' which is 55, whose nibbles are 3 and 7.
    ''' </summary>
    Private Sub btAggiornaOrologio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAggiornaOrologio.Click
        Dim bu As Byte
        Dim Adesso As Date = DateAndTime.Now

        bu = Adesso.Second
        ' The second sent is one ahead of the PC clock, and 59 wraps to 0 with a carry into the
        ' minute, hour and date, all taken from the same moment.
        If bu = 59 Then ' rallento di un secondo la ricezione dal PIC
            bu = 0
            Adesso = Adesso.AddSeconds(1)
        Else
            bu = bu + 1
        End If
        datiClock(0) = "&H" & bu
        datiClock(1) = "&H" & Adesso.Minute
        datiClock(2) = "&H" & Adesso.Hour
        ' The clock numbers weekdays 1 for Monday up to 7 for Sunday. .NET counts Sunday as 0, so
        ' only Sunday needs remapping.
        If Adesso.DayOfWeek = DayOfWeek.Sunday Then
            datiClock(3) = 7
        Else
            datiClock(3) = Adesso.DayOfWeek
        End If
        datiClock(4) = "&H" & Adesso.Day
        datiClock(5) = "&H" & Adesso.Month
        ' Characters 3 and 4 of the year text give the two-digit year, which is packed the same
        ' way as the other fields.
        datiClock(6) = "&H" & Mid(Adesso.Year, 3, 2)
        Try
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(Err().Description)
            Exit Sub
        Finally
            If Not (SerialPort1.IsOpen) Then
                MsgBox("La porta seriale " & SerialPort1.PortName & " Non può essere aperta!", vbExclamation, "Errore")
            End If
        End Try
        SerialPort1.Write("O")
        Dim bu1 As Integer = -1 ' Assume un valore impossibile da confondersi
        ' con un byte in ingresso.
        SerialPort1.ReadTimeout = 2000

        Try
            bu1 = SerialPort1.ReadByte()
        Catch ex As TimeoutException
            If bu1 = -1 Then
                SerialPort1.Close()
                MsgBox("Errore di trasmissione, probabile orologio non connesso via USB", vbCritical, "Gestione USB")
                Exit Sub
            End If
        Finally
            SerialPort1.ReadTimeout = SerialPort.InfiniteTimeout
        End Try

        If bu1 <> AscW("O") Then
            MsgBox("Errore Trasmissione", vbCritical, "Aggiornamento sveglie")
        End If
        ' Sends the seven bytes at indexes 0 to 6, each echoed and compared as in the alarm
        ' update.
        Dim i As Integer = 0
        Do
            SerialPort1.Write(datiClock, i, 1)
            bu = SerialPort1.ReadByte()
            If datiClock(i) <> bu Then
                MsgBox("Errore Trasmissione" & vbCrLf & "Valore trasmesso: " & datiClock(i) & vbCrLf & "Valore ricevuto: " & bu, vbCritical, "Aggiornamento sveglie")
            End If
            i = i + 1
        Loop Until i > 6
        SerialPort1.Close()
        MsgBox("Dati orologio/datario trasmessi correttamente", vbInformation, "Trasmissione Datario")
    End Sub

    ''' <summary>
    ''' Writes the edited fields back to table CF, but only when the grid has a selected row. It
    ''' uses a separate OleDb connection opened with the adapter's connection string. Day, month and
    ''' Progressivo must fit in a byte (0 to 255) and the year in a Long; otherwise the conversion
    ''' throws and the Finally closes the connection.
    ''' </summary>
    Private Sub btAggiornaRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAggiornaRecord.Click
        Dim OleDbcnn1 As New OleDbConnection
        Dim OleDbcms1 As New OleDbCommand

        OleDbcnn1.ConnectionString = QueryCFTableAdapter.Connection.ConnectionString
        If DataGridView1.SelectedRows.Count > 0 Then
            If AnnoTextBox.Text = "" Then
                AnnoTextBox.Text = "0"
            End If
            If OleDbcnn1.State <> ConnectionState.Open Then
                OleDbcnn1.Open()
            End If
            Try
                OleDbcms1.Connection = OleDbcnn1
                ' The name goes in through the positional ? placeholder, because OleDb matches
                ' parameters by order rather than by the name given to AddWithValue. Flag receives
                ' the CheckState number: 0 unchecked, 1 checked, 2 indeterminate.
                OleDbcms1.CommandText = "UPDATE CF  " & _
                        "SET Giorno=" & CByte(GiornoTextBox.Text) & ", Mese=" & CByte(MeseTextBox.Text) & _
                        ", Anno=" & CLng(AnnoTextBox.Text) & ", Nome=?" & _
                        ", Flag=" & FlagCheckBox.CheckState & " WHERE Progressivo=" & CByte(ProgressivoTextBox.Text)
                OleDbcms1.Parameters.AddWithValue("Nome", NomeTextBox.Text)

                OleDbcms1.ExecuteNonQuery()
                ' Refresh only repaints the grid; QueryCF is not refilled here.
                DataGridView1.Refresh()
            Finally
                OleDbcnn1.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only the apostrophe character is tested for, and when it is found the whole name is cleared.
    ''' </summary>
    Private Sub NomeTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NomeTextBox.LostFocus
        If NomeTextBox.Text.IndexOf("'") > -1 Then
            MsgBox("ATTENZIONE! Non è possibile inserire accenti o apostrofi.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Verifica Nome")
            NomeTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Uploads grid rows to the clock with command 'F'. After the first echo, each record waits for
    ''' a fresh 'F' from the clock. It then sends six bytes (Progressivo, day, month, year high,
    ''' year low and flag) and the name as 20 bytes, each echoed and compared. The record being sent
    ''' is also shown in the edit fields.
    ''' </summary>
    Private Sub btAggiornaCF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAggiornaCF.Click
        Dim bu, i, k As Integer
        Dim strAnno, str As String
        Dim DatiNome(19) As Byte

        Try
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(Err().Description)
            Exit Sub
        Finally
            If Not (SerialPort1.IsOpen) Then
                MsgBox("La porta seriale " & SerialPort1.PortName & " Non può essere aperta!", vbExclamation, "Errore")
            End If
        End Try

        SerialPort1.Write("F")
        bu = -1 ' Assume un valore impossibile da confondersi
        ' con un byte in ingresso.
        SerialPort1.ReadTimeout = 2000

        Try
            bu = SerialPort1.ReadByte()
        Catch ex As TimeoutException
            If bu = -1 Then
                SerialPort1.Close()
                MsgBox("Errore di trasmissione, probabile orologio non connesso via USB", vbCritical, "Gestione USB")
                Exit Sub
            End If
        Finally
            SerialPort1.ReadTimeout = SerialPort.InfiniteTimeout
        End Try

        If bu <> AscW("F") Then
            MsgBox("Errore Trasmissione", vbCritical, "Invio Feste e Compleanni")
        End If
        ' Editing is locked for the whole upload because the loop writes into the bound record
        ' fields. The controls are re-enabled, and the port closed, when the loop ends or fails.
        btAggiornaRecord.Enabled = False
        btAggiornaCF.Enabled = False
        GiornoTextBox.Enabled = False
        MeseTextBox.Enabled = False
        AnnoTextBox.Enabled = False
        NomeTextBox.Enabled = False
        FlagCheckBox.Enabled = False

        Try
            ' Rows 0 to 254 are always sent, so the grid must hold at least 255 rows. Reading a
            ' missing row throws, and the Finally still closes the port and unlocks the controls.
            For i = 0 To 254
                ' The clock asks for each record with an 'F'. A different byte is reported, but
                ' the record is sent anyway.
                bu = SerialPort1.ReadByte()
                If bu <> AscW("F") Then
                    MsgBox("Errore Trasmissione", vbCritical, "Attesa Feste e Compleanni")
                End If
                ' Moving CurrentCell to each column in turn walks the selection across the record
                ' as it is read.
                DataGridView1.CurrentCell = DataGridView1(0, i)
                datiSveglie(0) = DataGridView1(0, i).Value
                DataGridView1.Refresh()

                DataGridView1.CurrentCell = DataGridView1(1, i)
                datiSveglie(1) = DataGridView1(1, i).Value

                DataGridView1.CurrentCell = DataGridView1(2, i)
                datiSveglie(2) = DataGridView1(2, i).Value

                DataGridView1.CurrentCell = DataGridView1(3, i)
                If DataGridView1(3, i).Value = 0 Then
                    datiSveglie(3) = 0
                    datiSveglie(4) = 0
                Else
                    strAnno = Hex(DataGridView1(3, i).Value)
                    datiSveglie(3) = Mid(strAnno, 1, 1)
                    datiSveglie(4) = "&H" & Mid(strAnno, 2, 2)
                End If

                ' Column 5 is the flag, sent as 0 or 1; the name in column 4 is handled
                ' afterwards.
                DataGridView1.CurrentCell = DataGridView1(5, i)
                If DataGridView1(5, i).Value = 0 Then
                    datiSveglie(5) = 0
                Else
                    datiSveglie(5) = 1
                End If
                DataGridView1.CurrentCell = DataGridView1(4, i)
                str = DataGridView1(4, i).Value
                NomeTextBox.Text = str
                NomeTextBox.Refresh()
                ProgressivoTextBox.Text = datiSveglie(0)
                ProgressivoTextBox.Refresh()
                GiornoTextBox.Text = datiSveglie(1)
                GiornoTextBox.Refresh()
                MeseTextBox.Text = datiSveglie(2)
                MeseTextBox.Refresh()
                AnnoTextBox.Text = datiSveglie(3) * 256 + datiSveglie(4)
                AnnoTextBox.Refresh()
                FlagCheckBox.Checked = datiSveglie(5)
                FlagCheckBox.Refresh()

                ' The name is always sent as exactly 20 character codes: longer names are cut, and
                ' shorter ones are padded because Mid past the end returns "". A 4-letter name
                ' becomes 4 codes followed by 16 spaces.
                For bu = 0 To 19
                    If Mid(str, bu + 1, 1) = "" Then
                        DatiNome(bu) = AscW(" ")
                    Else
                        DatiNome(bu) = AscW(Mid(str, bu + 1, 1))
                    End If
                Next bu

                ' ------------------------< invio versi il PIC>------------------------

                For k = 0 To 5
                    ' Record bytes 0 to 5 go first and then the 20 name bytes, each waiting for
                    ' its echo before the next is sent.
                    SerialPort1.Write(datiSveglie, k, 1)
                    bu = CByte(SerialPort1.ReadByte())
                    If datiSveglie(k) <> bu Then
                        MsgBox("Errore Trasmissione" & vbCrLf & "Valore trasmesso: " & datiSveglie(k) & vbCrLf & "Valore ricevuto: " & bu, vbCritical, "Trasmissione dati binari")
                    End If
                Next k
                For k = 0 To 19
                    SerialPort1.Write(DatiNome, k, 1)
                    bu = CByte(SerialPort1.ReadByte)
                    If DatiNome(k) <> bu Then
                        MsgBox("Errore Trasmissione" & vbCrLf & " Stringa da trasmettere" & vbCrLf & "Valore trasmesso: " & DatiNome(k) & vbCrLf & "Valore ricevuto: " & bu, vbCritical, "Trasmissione Nome")
                    End If
                Next k
            Next i
        Finally
            ' Runs both when the loop completes and when it throws, so the port is closed and
            ' editing is restored either way.
            SerialPort1.Close()
            btAggiornaRecord.Enabled = True
            btAggiornaCF.Enabled = True
            GiornoTextBox.Enabled = True
            MeseTextBox.Enabled = True
            AnnoTextBox.Enabled = True
            NomeTextBox.Enabled = True
            FlagCheckBox.Enabled = True
        End Try
        ' This message is shown whenever the loop finishes, even if mismatches were reported along
        ' the way.
        MsgBox("Trasmissione completata correttamente.", vbInformation, "Trasmissione USB")
    End Sub

    ''' <summary>
    ''' Applies a newly chosen port. An open SerialPort1 is closed first, since PortName cannot
    ''' change while the port is open; then the name and the same line settings as at load are
    ''' applied.
    ''' </summary>
    Private Sub cbPortName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPortName.SelectedIndexChanged
        If (cbPortName.SelectedIndex <> indexCom) Then
            indexCom = cbPortName.SelectedIndex
            SerialePortName = cbPortName.Items(indexCom)
            If (SerialPort1.IsOpen) Then
                SerialPort1.Close()
            End If
            With SerialPort1
                .PortName = SerialePortName
                .BaudRate = 9600
                .DataBits = 8
                .Parity = Parity.None
                .StopBits = StopBits.One
                .Handshake = Handshake.None
            End With
        End If
    End Sub

    ''' <summary>
    ''' The minimum brightness must be between 0 and 124 and must not be below the maximum. An
    ''' invalid pair resets both fields to minimum 124 and maximum 0.
    ''' </summary>
    Private Sub txMin_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txMin.LostFocus
        If txMin.Text = "" Then
            txMin.Text = "0"
            Exit Sub
        End If
        If Not IsNumeric(txMin.Text) OrElse CInt(txMin.Text) < 0 OrElse CInt(txMin.Text) > 124 Then
            MsgBox("Valore: " & txMin.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 124", MsgBoxStyle.OkOnly, "Errore Valore Illuminazione")
            txMin.Text = "0"
            txMin.Focus()
        End If
        ' This check runs even after the range reset above, so "abc" first becomes "0" and is then
        ' compared with txMax.
        If Not (VerificaValoriIlluminazione()) Then
            txMin.Text = "124"
            txMax.Text = "0"
            txMin.Focus()
        End If
    End Sub

    Private Sub txMax_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txMax.LostFocus
        If txMax.Text = "" Then
            txMax.Text = "0"
            Exit Sub
        End If
        If Not IsNumeric(txMax.Text) OrElse CInt(txMax.Text) < 0 OrElse CInt(txMax.Text) > 124 Then
            MsgBox("Valore: " & txMax.Text & vbCrLf & "Il valore deve essere compreso tra 0 e 124", MsgBoxStyle.OkOnly, "Errore Valore Illuminazione")
            txMax.Text = "0"
            txMax.Focus()
        End If
        If Not (VerificaValoriIlluminazione()) Then
            txMin.Text = "124"
            txMax.Text = "0"
            txMax.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the minimum is at least the maximum. Min 80 with max 30 passes, while min
    ''' 30 with max 80 shows the warning and returns False. Both fields must already hold numbers,
    ''' because CInt throws otherwise.
    ''' </summary>
    Private Function VerificaValoriIlluminazione() As Boolean
        If CInt(txMin.Text) < CInt(txMax.Text) Then
            MsgBox("Valore luminosità minima = " & txMin.Text & _
                    vbCrLf & " Valore luminosità massima = " & txMax.Text & vbCrLf & vbCrLf & "Valori assoluti ammessi:" & vbCrLf & _
                    "Luminosità minima da 0 a 124" & vbCrLf & "Luminosità massima = 0" & _
                    vbCrLf & vbCrLf & "Non è possibile inserire un valore di luminosità massima maggiore della luminosità minima!", MsgBoxStyle.Critical, _
                    "Verifica valori luminosità")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The cursor position accepts 1 to 16 and falls back to 16; unlike the time fields, it is not
    ''' zero-padded.
    ''' </summary>
    Private Sub txCurpos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txCurpos.LostFocus
        If txCurpos.Text = "" Then
            txCurpos.Text = "16"
            Exit Sub
        End If
        If Not IsNumeric(txCurpos.Text) OrElse CInt(txCurpos.Text) < 1 OrElse CInt(txCurpos.Text) > 16 Then
            MsgBox("Valore: " & txCurpos.Text & vbCrLf & "Il valore deve essere compreso tra 1 e 16", MsgBoxStyle.OkOnly, "Errore Posizione Cursore")
            txCurpos.Text = "16"
            txCurpos.Focus()
        End If
    End Sub
End Class
