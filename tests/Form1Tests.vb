' Form1 as the program runs it: the real form, shown, so that Form1_Load probes the serial ports.
<TestFixture>
Public Class Form1Tests
    Private Window As Form1
    Private ReadOnly Captions As New List(Of String)
    Private Answer As DialogResult
    Private WithEvents Answerer As Timer

    <SetUp>
    Public Sub StartAnswering()
        Answer = DialogResult.OK
        Captions.Clear()
        Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
    End Sub

    <TearDown>
    Public Sub CloseAll()
        Answerer.Dispose()
        Window?.Dispose()
        Window = Nothing
    End Sub

    ''' <summary>Answers each message box that comes up with Answer, and keeps its caption.</summary>
    Private Sub AnswerMessageBox(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each shown As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If shown IsNot Window AndAlso shown.DialogResult = DialogResult.None Then
                Captions.Add(shown.Text)
                shown.DialogResult = Answer
            End If
        Next
    End Sub

    Private Sub ShowForm()
        Window = New Form1()
        Window.Show()
    End Sub

    <Test>
    Public Sub WithoutBoxTellsNoDeviceWasFound()
        ShowForm()

        Assert.AreEqual({"Error"}, Captions)
        Assert.AreEqual(Drawing.Color.Red, Window.lblVersion.ForeColor)
    End Sub
End Class
