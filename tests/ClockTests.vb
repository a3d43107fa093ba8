Imports ClockPIC

' The clock's jobs, from frmClock's buttons, against the stand-in clock on a pseudo-terminal. The
' machine's own ports are no clock: each test chooses the stand-in's port first.
Public Class ClockTests
    Private Const Port As String = "/dev/ttyUSB0"

    Private Shared Sub ChooseClockPort(ByVal form As frmClock)
        form.Tab1.SelectedTab = form.tabConfig
        form.cbPortName.SelectedItem = Port
        form.Tab1.SelectedTab = form.TabControlli
        Application.DoEvents()
    End Sub

    ' Alarm 1 at 07:30 LUN-VEN, alarm 3 at 23:59 LUN-SAB, Tedesco, automatic brightness from 100 to
    ' 20, cursor at 5.
    Private Shared Sub EnterSettings(ByVal window As Window)
        Dim form As frmClock = window.Form
        window.Type(form.txSV1ore, "7")
        window.Type(form.txSV1min, "30")
        form.cbSV1.SelectedIndex = 3
        window.Type(form.txSV3ore, "23")
        window.Type(form.txSV3min, "59")
        form.cbSV3.SelectedIndex = 4
        form.cbLingua.SelectedIndex = 2
        form.ckLum.Checked = True
        window.Type(form.txMin, "100")
        window.Type(form.txMax, "20")
        window.Type(form.txCurpos, "5")
    End Sub

    <Fact>
    Public Sub SendsThePcDateAndTime()
        Using line As New ClockLine(Port, True), window As New Window()
            ChooseClockPort(window.Form)
            If Now.Second >= 58 Then Threading.Thread.Sleep(3000)
            ' The clock is sent the second one ahead, in whole seconds.
            Dim before As Date = Now.AddSeconds(1)
            before = before.AddTicks(-(before.Ticks Mod TimeSpan.TicksPerSecond))
            window.Click(window.Form.btAggiornaOrologio)
            Dim after As Date = Now
            Dim sent As String = line.WaitFor("O: ")
            Dim time As Date = Date.ParseExact(sent.Substring(3, 17), "dd/MM/yy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            Assert.InRange(time, before, after.AddSeconds(1))
            Assert.EndsWith("giorno della settimana " & If(time.DayOfWeek = DayOfWeek.Sunday, 7, CInt(time.DayOfWeek)), sent)
            Assert.Equal({"Trasmissione Datario: Dati orologio/datario trasmessi correttamente"}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsOutOfRangeAreRefusedAndReset()
        Using window As New Window()
            Dim form As frmClock = window.Form
            window.Type(form.txSV1ore, "24")
            window.Type(form.txSV2min, "60")
            window.Type(form.txSV3ore, "9")
            window.Type(form.txCurpos, "0")
            window.Type(form.txMin, "125")
            window.Type(form.txMin, "20")
            window.Type(form.txMax, "30")
            Assert.Equal({"00", "00", "09", "16", "124", "0"}, {form.txSV1ore.Text, form.txSV2min.Text, form.txSV3ore.Text, form.txCurpos.Text, form.txMin.Text, form.txMax.Text})
            Assert.Equal({"Errore Ore Sveglia 1", "Errore Minuti Sveglia 2", "Errore Posizione Cursore", "Errore Valore Illuminazione", "Verifica valori luminosità"},
                         window.Messages.Select(Function(m) m.Substring(0, m.IndexOf(":"))))
            Assert.StartsWith("Errore Minuti Sveglia 2: Valore: 60", window.Messages(1))
        End Using
    End Sub

    <Fact>
    Public Sub NonNumericSettingsAreRefusedAndReset()
        Using window As New Window()
            Dim form As frmClock = window.Form
            Dim fields() As TextBox = {form.txSV1ore, form.txSV1min, form.txSV2ore, form.txSV2min, form.txSV3ore, form.txSV3min, form.txMin, form.txMax, form.txCurpos}
            For Each field As TextBox In fields
                window.Type(field, "x")
            Next
            Assert.Equal({"00", "00", "00", "00", "00", "00", "0", "0", "16"}, fields.Select(Function(f) f.Text))
            Assert.Equal(fields.Length, window.Messages.Where(Function(m) m.Contains(": Valore: x" & vbCrLf)).Count)
            Assert.Equal(fields.Length, window.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SendsTheSettings()
        Using line As New ClockLine(Port, True), window As New Window()
            ChooseClockPort(window.Form)
            EnterSettings(window)
            window.Click(window.Form.btAggiornaSveglie)
            Assert.Equal("W: ricevuto sveglia 1 07:30 tipo 3, sveglia 2 00:00 tipo 0, sveglia 3 23:59 tipo 4, byte 9 255, lingua 3, luminosità automatica 1, min 100, max 20, cursore 5", line.WaitFor("W: "))
            Assert.Equal({"Trasmissione Sveglie: Dati sveglie trasmessi correttamente"}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReadsTheSettingsBack()
        Using line As New ClockLine(Port, True), window As New Window()
            Dim form As frmClock = window.Form
            ChooseClockPort(form)
            EnterSettings(window)
            window.Click(form.btAggiornaSveglie)
            For Each field As TextBox In {form.txSV1ore, form.txSV1min, form.txSV3ore, form.txSV3min, form.txMax, form.txMin, form.txCurpos}
                window.Type(field, "1")
            Next
            form.cbSV1.SelectedIndex = 0
            form.cbSV3.SelectedIndex = 0
            form.cbLingua.SelectedIndex = 0
            form.ckLum.Checked = False
            window.Click(form.btRiceviSveglie)
            Assert.NotNull(line.WaitFor("S: inviato sveglia 1 07:30"))
            Assert.Equal({"07", "30", "00", "00", "23", "59", "255", "100", "20", "5"},
                         {form.txSV1ore.Text, form.txSV1min.Text, form.txSV2ore.Text, form.txSV2min.Text, form.txSV3ore.Text, form.txSV3min.Text, form.txCheck.Text, form.txMin.Text, form.txMax.Text, form.txCurpos.Text})
            Assert.Equal({3, 0, 4, 2}, {form.cbSV1.SelectedIndex, form.cbSV2.SelectedIndex, form.cbSV3.SelectedIndex, form.cbLingua.SelectedIndex})
            Assert.True(form.ckLum.Checked)
            Assert.Equal({"Trasmissione Sveglie: Dati sveglie trasmessi correttamente"}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LeavesUsbMode()
        Using line As New ClockLine(Port, True), window As New Window()
            ChooseClockPort(window.Form)
            window.Click(window.Form.btUscitaUSB)
            Assert.NotNull(line.WaitFor("Q: uscito dalla modalità USB"))
            Assert.Equal({"Uscita USB: L'Orologio è stato scollegato dalla porta USB"}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub UploadsBirthdaysAndHolidays()
        Using line As New ClockLine(Port, True), window As New Window()
            Dim form As frmClock = window.Form
            ChooseClockPort(form)
            window.EditRecord(9, "25", "12", "1999", "Natale", False)
            ' The last record, which the fields still show when the upload ends.
            window.EditRecord(254, "12", "3", "1985", "Anna Verdi", True)
            Dim editing() As Control = {form.btAggiornaRecord, form.btAggiornaCF, form.GiornoTextBox, form.MeseTextBox, form.AnnoTextBox, form.NomeTextBox, form.FlagCheckBox}
            Dim locks As New List(Of String)
            For Each c As Control In editing
                AddHandler c.EnabledChanged, Sub(sender, e) locks.Add(CType(sender, Control).Name & " " & CType(sender, Control).Enabled)
            Next
            window.Click(form.btAggiornaCF)
            Assert.NotNull(line.WaitFor("F: ricevuti 255 record"))
            Assert.Equal("F: record 10, 25/12/1999, flag 0, nome """ & "Natale".PadRight(20) & """", line.WaitFor("F: record 10,"))
            Assert.Equal("F: record 255, 12/3/1985, flag 1, nome """ & "Anna Verdi".PadRight(20) & """", line.WaitFor("F: record 255,"))
            Assert.Equal(editing.Select(Function(c) c.Name & " False").Concat(editing.Select(Function(c) c.Name & " True")), locks.Take(editing.Length * 2))
            Assert.Equal("1985", form.AnnoTextBox.Text)
            Assert.Equal({"Trasmissione USB: Trasmissione completata correttamente."}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PortThatCannotBeOpenedStopsEachExchange()
        Dim line As New ClockLine(Port, False)
        Using window As New Window()
            Dim form As frmClock = window.Form
            ChooseClockPort(form)
            line.Dispose()
            For Each button As Button In {form.btRiceviSveglie, form.btAggiornaSveglie, form.btAggiornaOrologio, form.btUscitaUSB}
                window.Click(button)
            Next
            form.Tab1.SelectedTab = form.tabCF
            window.Click(form.btAggiornaCF)
            Assert.Equal(5, window.Messages.Where(Function(m) m = "Errore: La porta seriale " & Port & " Non può essere aperta!").Count)
            Assert.Equal(10, window.Messages.Count)
            Assert.True(form.btAggiornaCF.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub NoClockOnTheLineEndsAfterTwoSeconds()
        Using line As New ClockLine(Port, False), window As New Window()
            ChooseClockPort(window.Form)
            Dim start As Date = Now
            window.Click(window.Form.btRiceviSveglie)
            Assert.InRange((Now - start).TotalSeconds, 1.9, 10)
            Assert.Equal({"Gestione USB: Errore di ricezione, probabile orologio non connesso via USB"}, window.Messages)
            Assert.False(window.Form.SerialPort1.IsOpen)
        End Using
    End Sub
End Class
