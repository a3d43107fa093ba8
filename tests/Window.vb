Imports System.Reflection
Imports ClockPIC

' Opens frmClock as the program does, on a fresh copy of the database, and answers its message boxes
' as a person would, keeping what each said as "title: text".
Public Class Window
    Implements IDisposable

    Public ReadOnly Form As frmClock
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Answerer As New Timer With {.Interval = 50}

    Public Sub New()
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Clock.mdb"))
        Form = New frmClock()
        Form.Show()
        Application.DoEvents()
        Answerer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    ' Types text into a field and leaves it for the next one, so that its checks run.
    Public Sub Type(ByVal field As TextBox, ByVal text As String, Optional ByVal nextField As Control = Nothing)
        field.Focus()
        field.Text = text
        If nextField Is Nothing Then nextField = Form.cbLingua
        nextField.Focus()
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal button As Button)
        button.Focus()
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ' Selects a record of the birthday list, edits it and saves it with "Aggiorna Record".
    Public Sub EditRecord(ByVal index As Integer, ByVal day As String, ByVal month As String, ByVal year As String, ByVal name As String, ByVal flag As Boolean)
        Form.Tab1.SelectedTab = Form.tabCF
        Form.DataGridView1.CurrentCell = Form.DataGridView1(0, index)
        Application.DoEvents()
        Type(Form.GiornoTextBox, day, Form.MeseTextBox)
        Type(Form.MeseTextBox, month, Form.AnnoTextBox)
        Type(Form.AnnoTextBox, year, Form.NomeTextBox)
        Type(Form.NomeTextBox, name, Form.FlagCheckBox)
        Form.FlagCheckBox.Checked = flag
        Click(Form.btAggiornaRecord)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        Answerer.Dispose()
    End Sub
End Class
