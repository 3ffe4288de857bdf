' Form1 as the program runs it: the real form, shown, so that Form1_Load probes the serial ports.
' Its SerialPort talks to the stand-in box from stubs/, so the runner must have
' stubs/bin/ptycable.so preloaded (see README).
<TestFixture>
Public Class Form1Tests
    Const PortName As String = "/dev/ttyUSB0"

    Private Window As Form1
    Private Box As Process
    Private ReadOnly BoxLines As New List(Of String)
    Private ReadOnly Captions As New List(Of String)
    Private Answer As DialogResult
    Private WithEvents Answerer As Timer

    <SetUp>
    Public Sub StartAnswering()
        Answer = DialogResult.OK
        Captions.Clear()
        BoxLines.Clear()
        Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
    End Sub

    <TearDown>
    Public Sub CloseAll()
        Answerer.Dispose()
        Window?.Dispose()
        Window = Nothing
        If Box IsNot Nothing Then
            Box.Kill()
            Box.WaitForExit()
            IO.File.Delete(PortName)
            Box = Nothing
        End If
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

    ''' <summary>Starts the stand-in box, which falls silent after the given number of replies.</summary>
    Private Sub StartBox(Optional replies As Integer = Integer.MaxValue)
        Box = New Process With {.StartInfo = New ProcessStartInfo("mono", $"CanBoxStub.exe {PortName} ""CanBox v2.1"" {replies}") With {
            .WorkingDirectory = TestContext.CurrentContext.TestDirectory,
            .UseShellExecute = False,
            .RedirectStandardOutput = True}}
        AddHandler Box.OutputDataReceived,
            Sub(sender, e)
                SyncLock BoxLines
                    If e.Data IsNot Nothing Then BoxLines.Add(e.Data)
                End SyncLock
            End Sub
        Box.Start()
        Box.BeginOutputReadLine()
        BoxSaid(1)
    End Sub

    ''' <summary>What the box has printed, once it has printed count lines or 5 s have passed.</summary>
    Private Function BoxSaid(count As Integer) As String()
        Dim deadline = Now.AddSeconds(5)
        Do
            SyncLock BoxLines
                If BoxLines.Count >= count OrElse Now > deadline Then Return BoxLines.ToArray()
            End SyncLock
            Threading.Thread.Sleep(20)
        Loop
    End Function

    Private Sub ShowForm()
        Window = New Form1()
        Window.Show()
    End Sub

    <Test>
    Public Sub WithoutBoxTellsNoDeviceWasFound()
        ShowForm()

        Assert.AreEqual({"Error"}, Captions)
        Assert.AreEqual(Drawing.Color.Red, Window.lblVersion.ForeColor)

        ' A box that gives its version but not its settings is not taken either, and Spara does nothing.
        Window.Dispose()
        Captions.Clear()
        StartBox(replies:=1)
        ShowForm()
        Window.btnWrite.PerformClick()

        Assert.AreEqual({"Error"}, Captions)
        Assert.AreEqual(Drawing.Color.Red, Window.lblVersion.ForeColor)
    End Sub

    <Test>
    Public Sub ShowsTheBoxVersionAndEverySetting()
        StartBox()
        Dim image(48) As Byte
        image(0) = 1
        image(3) = 2
        image(6) = 3
        ' Erased memory reads FF: the DRL slider stops at its top, 15.
        image(9) = &HFF
        image(11) = 4
        image(12) = 30
        image(14) = 45
        ' "Åka" and "Äta ärtor på" in the box's letters: Å = 8F, Ä = 8E, ä = 84, å = 86.
        Dim lines = Text.Encoding.ASCII.GetBytes("_ka             _ta _rtor p_    ")
        lines(0) = &H8F
        lines(16) = &H8E
        lines(20) = &H84
        lines(27) = &H86
        lines.CopyTo(image, 15)
        Using port As New IO.Ports.SerialPort(PortName, 115200)
            port.Open()
            port.Write("W")
            port.Write(image, 0, 49)
        End Using
        BoxSaid(2)

        ShowForm()

        Assert.IsEmpty(Captions)
        Assert.AreEqual("CanBox v2.1", Window.lblVersion.Text)
        Assert.IsTrue(Window.chbAutoFoldMirrors.Checked)
        Assert.IsFalse(Window.chbLockBlink.Checked)
        Assert.IsTrue(Window.rbtKomfort4.Checked)
        Assert.IsTrue(Window.rbtInstegSpegelPosDim.Checked)
        Assert.AreEqual({15, 4, 30, 45}, {Window.tbDRL.Value, Window.tbComfortTime.Value, Window.tbWelcomeMsgTime.Value, Window.tbPersonligTime.Value})
        Assert.AreEqual({"15", "4", "30", "45"}, {Window.lblDRL.Text, Window.lblComfortTime.Text, Window.lblWelcomeMsgTime.Text, Window.lblPersonligMsg.Text})
        Assert.AreEqual("Åka".PadRight(16), Window.txbDIM1.Text)
        Assert.AreEqual("Äta ärtor på".PadRight(16), Window.txbDIM2.Text)
    End Sub

    <Test>
    Public Sub SavesTheChangedSettingsAndReadsThemBack()
        ' The box answers V and G at the start and G after the first save, then falls silent.
        StartBox(replies:=3)
        ShowForm()
        Window.chbLockBlink.Checked = True
        Window.rbtKomfort3.Checked = True
        Window.tbDRL.Value = 10
        Window.txbDIM1.Text = "Räksmörgås"
        Window.txbDIM2.Text = "10 €"

        Window.btnWrite.PerformClick()

        Assert.AreEqual({"Spara"}, Captions)
        Dim saved = BoxSaid(5)(3)
        StringAssert.StartsWith("W 00:01:00:01:00:00:00:00:00:0A:", saved)
        ' R ä k s m ö r g å s, then the padding.
        StringAssert.Contains(":52:84:6B:73:6D:99:72:67:86:73:20:", saved)
        ' The euro sign has no byte of its own and goes as "?".
        StringAssert.Contains(":31:30:20:3F:20:", saved)
        Assert.AreEqual("Räksmörgås".PadRight(16), Window.txbDIM1.Text)
        Assert.AreEqual("10 ?".PadRight(16), Window.txbDIM2.Text)

        Window.btnWrite.PerformClick()

        Assert.AreEqual({"Spara", "Fel vid spara till EEPROM"}, Captions)
    End Sub

    <Test>
    Public Sub ResetsTheBoxOnlyWhenAnsweredYes()
        ' The box answers V and G at the start and G after the first reset, then falls silent.
        StartBox(replies:=3)
        ShowForm()
        Window.tbDRL.Value = 3
        Window.txbDIM1.Text = "Hej"

        Answer = DialogResult.No
        Window.btnResetDefaults.PerformClick()
        Threading.Thread.Sleep(300)

        Assert.AreEqual({"Återställ"}, Captions)
        Assert.AreEqual(3, BoxSaid(0).Length)
        Assert.AreEqual(3, Window.tbDRL.Value)

        Answer = DialogResult.Yes
        Window.btnResetDefaults.PerformClick()

        StringAssert.StartsWith("Z ", BoxSaid(5)(3))
        Assert.AreEqual(8, Window.tbDRL.Value)
        Assert.AreEqual("", Window.txbDIM1.Text.Trim())

        Window.btnResetDefaults.PerformClick()

        Assert.AreEqual({"Återställ", "Återställ", "Återställ", "Fel vid spara till EEPROM"}, Captions)
    End Sub
End Class
