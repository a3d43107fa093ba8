Imports ClockPIC

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs that need no clock: the start, the PC clock display, the birthday list and the choice of
' the serial port.
Public Class WindowTests

    <Fact>
    Public Sub StartFillsTheWindow()
        Using line As New ClockLine("/dev/ttyUSB0", False), window As New Window()
            Dim form As frmClock = window.Form
            Assert.Equal(255, form.DataGridView1.Rows.Count)
            Assert.Equal(CByte(1), form.DataGridView1(0, 0).Value)
            Assert.Equal(CByte(255), form.DataGridView1(0, 254).Value)
            Assert.Equal({"Italiano", "Inglese", "Tedesco"}, form.cbLingua.Items.Cast(Of String)())
            Assert.Equal(0, form.cbLingua.SelectedIndex)
            For Each alarm As ComboBox In {form.cbSV1, form.cbSV2, form.cbSV3}
                Assert.Equal({"Disattivata", "Sempre", "Una Volta", "LUN-VEN", "LUN-SAB"}, alarm.Items.Cast(Of String)())
                Assert.Equal(0, alarm.SelectedIndex)
            Next
            Assert.Equal({"00", "00", "00", "00", "00", "00", "0", "0", "16"},
                         {form.txSV1ore.Text, form.txSV1min.Text, form.txSV2ore.Text, form.txSV2min.Text, form.txSV3ore.Text, form.txSV3min.Text, form.txMin.Text, form.txMax.Text, form.txCurpos.Text})
            Assert.Contains("/dev/ttyUSB0", form.cbPortName.Items.Cast(Of String)())
            Assert.Equal(IO.Ports.SerialPort.GetPortNames().Length, form.cbPortName.Items.Count)
            Assert.Empty(window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StartsOnAMachineWithNoSerialPort()
        ' The program runs with a /dev of its own that holds none of the tty entries serial ports are
        ' listed from; a failed start prints the error and ends it within a second or two.
        Dim newDev As String = "mount -t tmpfs none /mnt && for d in null zero random urandom; do touch /mnt/$d && mount --bind /dev/$d /mnt/$d; done && mkdir /mnt/shm && mount --bind /dev/shm /mnt/shm && mount --move /mnt /dev && exec mono ""$0"""
        Dim start As New ProcessStartInfo("unshare", "-m sh -c '" & newDev & "' " & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClockPIC.exe"))
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        Using program As Process = Process.Start(start)
            Dim ended As Boolean = program.WaitForExit(5000)
            If Not ended Then program.Kill()
            Assert.False(ended, program.StandardOutput.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub TimerShowsThePcClock()
        Using window As New Window()
            Dim form As frmClock = window.Form
            Dim before As Date = Now
            Threading.Thread.Sleep(300)
            Application.DoEvents()
            Dim shown As Date = New Date(CInt(form.txAnno.Text), CInt(form.txMese.Text), CInt(form.txGiorno.Text), CInt(form.txOra.Text), CInt(form.txMinuti.Text), CInt(form.txSecondi.Text))
            Assert.InRange(shown, before.AddSeconds(-1), Now)
            Assert.Equal(2, form.txMese.Text.Length)
            Assert.Equal(2, form.txSecondi.Text.Length)
            Assert.Equal({"Domenica", "Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato"}(shown.DayOfWeek), form.txGsett.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RecordEditIsSavedInTheDatabase()
        Using window As New Window()
            Dim form As frmClock = window.Form
            window.EditRecord(4, "12", "3", "1985", "Anna Verdi", True)

            Dim stored As New ClockDataSet.QueryCFDataTable()
            form.QueryCFTableAdapter.Fill(stored)
            Dim row As ClockDataSet.QueryCFRow = stored(4)
            Assert.Equal({"5", "12", "3", "1985", "Anna Verdi", "True"}, {CStr(row.Progressivo), CStr(row.Giorno), CStr(row.Mese), CStr(row.Anno), row.Nome, CStr(row.Flag)})
            Assert.Equal("", stored(3).Nome)
            form.QueryCFTableAdapter.Fill(form.ClockDataSet.QueryCF)
            Assert.Equal("Anna Verdi", form.DataGridView1(4, 4).Value)
            Assert.Empty(window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NameWithApostropheIsRefused()
        Using window As New Window()
            Dim form As frmClock = window.Form
            form.Tab1.SelectedTab = form.tabCF
            Application.DoEvents()
            window.Type(form.NomeTextBox, "Sant'Anna", form.GiornoTextBox)
            Assert.Equal("", form.NomeTextBox.Text)
            Assert.Equal({"Verifica Nome: ATTENZIONE! Non è possibile inserire accenti o apostrofi."}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAPortSetsUpTheSerialLine()
        Using first As New ClockLine("/dev/ttyUSB0", False), second As New ClockLine("/dev/ttyUSB1", False), window As New Window()
            Dim form As frmClock = window.Form
            form.Tab1.SelectedTab = form.tabConfig
            Dim other As String = If(form.SerialPort1.PortName = "/dev/ttyUSB0", "/dev/ttyUSB1", "/dev/ttyUSB0")
            form.cbPortName.SelectedItem = other
            Application.DoEvents()
            With form.SerialPort1
                Assert.Equal(other, .PortName)
                Assert.Equal(9600, .BaudRate)
                Assert.Equal(8, .DataBits)
                Assert.Equal(IO.Ports.Parity.None, .Parity)
                Assert.Equal(IO.Ports.StopBits.One, .StopBits)
                Assert.Equal(IO.Ports.Handshake.None, .Handshake)
            End With
        End Using
    End Sub
End Class
