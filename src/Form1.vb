' Configures a device on a serial port through this one form. At load it sends "V" to each port
' and keeps the first one whose reply contains "CanBox" and "2.". Settings travel as one
' CRLF-terminated line of two-digit hex fields separated by colons. Uppdatera sends "G", splits
' the reply into Config and has UpdateSettings fill the controls; KalkyleraUtData goes the other
' way, packing the controls into the UtConfig bytes and the hex string Config2. btnWrite sends "W"
' with bytes 0–48 and reads them back to compare, btnResetDefaults sends "Z" and rereads, and all
' of these do nothing unless the load scan set bConnState.
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System


''' <summary>
''' Config and UtConfig share the same field numbers, so index 9 is the DRL slider in both the line
''' read from the box and the bytes sent to it.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Uppdatera replaces this array with the result of Split, so its length then equals the number
    ''' of colon-separated fields in the last line read. The declared 101 slots matter only before
    ''' the first read.
    ''' </summary>
    Dim Config(100) As String
    ''' <summary>
    ''' Holds the raw line from the last "G" request; btnWrite splits it again to compare it with
    ''' Config2.
    ''' </summary>
    Dim Config1 As String
    ''' <summary>
    ''' Holds the string built by KalkyleraUtData, such as "01:00:01:...:FF:" with a trailing colon.
    ''' btnWrite uses it as the expected value when it checks the read-back.
    ''' </summary>
    Dim Config2 As String
    Dim inData As String
    Dim inVer As String

    ''' <summary>
    ''' Holds one byte per field: 0 or 1 for check boxes, the button index for radio groups and
    ''' slider values unchanged. Indices 15–30 and 31–46 hold the characters of the two messages.
    ''' </summary>
    Dim UtConfig(100) As Byte
    ''' <summary>
    ''' Set True only when the load scan finds a supported box. After load nothing sets it back to
    ''' False, not even a timeout in btnWrite.
    ''' </summary>
    Dim bConnState As Boolean = False
    Dim ACKNOWLEDGE_OK As Byte = &H6
    Dim ACKNOWLEDGE_NOK As Byte = &H15
    Dim ChkSumLine() As Byte = {&H3B}
    Dim LoadProgram() As Byte = {&HFF}
    Dim EOL() As Byte = {&HD, &HA}

    ''' <summary>
    ''' Rebuilds UtConfig from the current controls and then Config2 from UtConfig. It reads only
    ''' controls, never the port, so it can run after any change. A radio group with no button
    ''' checked keeps its previous byte.
    ''' </summary>
    Sub KalkyleraUtData()
        If bConnState = True Then

            Dim i As Byte
            Dim pos As Integer
            Dim ch As Char
            Dim utString As String = ""

            If chbAutoFoldMirrors.Checked Then
                UtConfig(0) = 1
            Else
                UtConfig(0) = 0
            End If

            If chbLockBlink.Checked Then
                UtConfig(1) = 1
            Else
                UtConfig(1) = 0
            End If

            If chbGaugesweep.Checked Then
                UtConfig(2) = 1
            Else
                UtConfig(2) = 0
            End If

            ' Only the checked button writes, so the value is 0, 1 or 2 in button order.
            If rbtKomfortAv.Checked Then UtConfig(3) = 0
            If rbtKomfort3.Checked Then UtConfig(3) = 1
            If rbtKomfort4.Checked Then UtConfig(3) = 2

            If chbRemoteWindows.Checked Then
                UtConfig(4) = 1
            Else
                UtConfig(4) = 0
            End If

            If chbAutoCloseWindows.Checked Then
                UtConfig(5) = 1
            Else
                UtConfig(5) = 0
            End If


            If rbtInstegAv.Checked Then UtConfig(6) = 0
            If rbtInstegSpegel.Checked Then UtConfig(6) = 1
            If rbtInstegSpegelPos.Checked Then UtConfig(6) = 2
            If rbtInstegSpegelPosDim.Checked Then UtConfig(6) = 3

            If chbExtraInfobar.Checked Then
                UtConfig(7) = 1
            Else
                UtConfig(7) = 0
            End If

            If chbAutoCC.Checked Then
                UtConfig(8) = 1
            Else
                UtConfig(8) = 0
            End If

            ' Slider values go straight into bytes, so a value above 255 would throw
            ' OverflowException when converted to Byte.
            UtConfig(9) = tbDRL.Value

            If chbDRL.Checked Then
                UtConfig(10) = 1
            Else
                UtConfig(10) = 0
            End If

            UtConfig(11) = tbComfortTime.Value
            UtConfig(12) = tbWelcomeMsgTime.Value

            If chbPersonligtMsg.Checked Then
                UtConfig(13) = 1
            Else
                UtConfig(13) = 0
            End If

            UtConfig(14) = tbPersonligTime.Value

            'Message DIM1

            If (txbDIM1.Text.Length < 16) Then

                ' A short message is padded with spaces (&H20) starting at 15 plus its length. For
                ' example, "HELLO" has 5 characters, so the spaces start at index 20.
                For pos = txbDIM1.Text.Length To 16
                    UtConfig(15 + pos) = &H20
                Next

            End If

            If (txbDIM2.Text.Length < 16) Then
                For pos = txbDIM2.Text.Length To 16
                    UtConfig(31 + pos) = &H20
                Next
            End If

            ' Each character becomes one byte at index 15 plus its position. å, ä, ö and their
            ' capitals get the fixed values below, and other characters up to U+00FF keep their
            ' own code. The range case keeps Convert.ToByte from ever seeing a value above 255.
            pos = 0
            Do While (pos <= txbDIM1.Text.Length - 1)

                ch = txbDIM1.Text.Chars(pos)
                Select Case ch

                    Case "Å"
                        UtConfig(15 + pos) = &H8F
                    Case "å"
                        UtConfig(15 + pos) = &H86
                    Case "Ä"
                        UtConfig(15 + pos) = &H8E
                    Case "ä"
                        UtConfig(15 + pos) = &H84
                    Case "Ö"
                        UtConfig(15 + pos) = &H99
                    Case "ö"
                        UtConfig(15 + pos) = &H99
                    ' A character above U+00FF has no byte of its own and is written as "?".
                    Case Is > ChrW(&HFF)
                        UtConfig(15 + pos) = &H3F
                    Case Else
                        UtConfig(15 + pos) = Convert.ToByte(ch)
                End Select
                pos += 1
            Loop

            ' pos is reset because the first loop left it at the length of the first text. The
            ' second message then uses the same mapping at 31 plus the position.
            pos = 0
            'Message DIM2
            Do While (pos <= txbDIM2.Text.Length - 1)

                ch = txbDIM2.Text.Chars(pos)
                Select Case ch

                    Case "Å"
                        UtConfig(31 + pos) = &H8F
                    Case "å"
                        UtConfig(31 + pos) = &H86
                    Case "Ä"
                        UtConfig(31 + pos) = &H8E
                    Case "ä"
                        UtConfig(31 + pos) = &H84
                    Case "Ö"
                        UtConfig(31 + pos) = &H99
                    Case "ö"
                        UtConfig(31 + pos) = &H99
                    Case Is > ChrW(&HFF)
                        UtConfig(31 + pos) = &H3F
                    Case Else
                        UtConfig(31 + pos) = Convert.ToByte(ch)
                End Select
                pos += 1
            Loop

            ' Fields 47 and 48 come after both message blocks, so they are written only after the
            ' padding and text loops.
            If chkbAktiveraSpegellampor.Checked Then
                UtConfig(47) = 1
            Else
                UtConfig(47) = 0
            End If

            If chkbHighBeamFogLights.Checked Then
                UtConfig(48) = 1
            Else
                UtConfig(48) = 0
            End If

            ' Field 49 is always 255. It ends the 50-field string in Config2, but btnWrite sends
            ' and compares only fields 0–48.
            UtConfig(49) = 255

            ' Each byte becomes two upper-case hex digits and a colon. For example, a DRL value of
            ' 10 gives "0A:" and a flag of 1 gives "01:".
            For i = 0 To 49
                utString = utString & Hex(UtConfig(i)).PadLeft(2, "0") & ":"
            Next

            Config2 = utString

        End If
    End Sub


    ''' <summary>
    ''' ReadLine waits for the CRLF set at load. With the 200 ms read timeout, a box that stays
    ''' silent makes it throw TimeoutException, which reaches the caller unhandled here. Config1
    ''' keeps the raw line and Config its fields before the controls are refreshed.
    ''' </summary>
    Sub Uppdatera()
        If bConnState = True Then
            SerialPort1.Write("G")
            inData = SerialPort1.ReadLine()
            Config1 = inData
            Config = Split(inData, ":")
            UpdateSettings()
        End If
    End Sub


    ''' <summary>
    ''' The reverse of KalkyleraUtData. Flags must match "01" exactly, so "1" or "FF" leaves a box
    ''' unchecked, while numeric fields are parsed as hex. It reads fields 0–48, so a line with
    ''' fewer than 49 fields throws IndexOutOfRangeException, and a field that is not hex throws
    ''' FormatException.
    ''' </summary>
    Sub UpdateSettings()
        If bConnState = True Then

            If Config(0) = "01" Then
                chbAutoFoldMirrors.Checked = True
            Else
                chbAutoFoldMirrors.Checked = False
            End If

            If Config(1) = "01" Then
                chbLockBlink.Checked = True
            Else
                chbLockBlink.Checked = False
            End If

            If Config(2) = "01" Then
                chbGaugesweep.Checked = True
            Else
                chbGaugesweep.Checked = False
            End If

            ' Text matching none of the values leaves the group's current selection unchanged.
            If Config(3) = "00" Then rbtKomfortAv.Checked = True
            If Config(3) = "01" Then rbtKomfort3.Checked = True
            If Config(3) = "02" Then rbtKomfort4.Checked = True

            If Config(4) = "01" Then
                chbRemoteWindows.Checked = True
            Else
                chbRemoteWindows.Checked = False
            End If

            If Config(5) = "01" Then
                chbAutoCloseWindows.Checked = True
            Else
                chbAutoCloseWindows.Checked = False
            End If

            If Config(6) = "00" Then rbtInstegAv.Checked = True
            If Config(6) = "01" Then rbtInstegSpegel.Checked = True
            If Config(6) = "02" Then rbtInstegSpegelPos.Checked = True
            If Config(6) = "03" Then rbtInstegSpegelPosDim.Checked = True

            If Config(7) = "01" Then
                chbExtraInfobar.Checked = True
            Else
                chbExtraInfobar.Checked = False
            End If

            If Config(8) = "01" Then
                chbAutoCC.Checked = True
            Else
                chbAutoCC.Checked = False
            End If

            ' The slider range is 0–15. A larger value, such as FF from erased memory, is clamped to 15.
            If Convert.ToByte(Config(9), 16) > tbDRL.Maximum Then
                tbDRL.Value = tbDRL.Maximum
            Else
                tbDRL.Value = Convert.ToByte(Config(9), 16)
            End If
            lblDRL.Text = tbDRL.Value

            If Config(10) = "01" Then
                chbDRL.Checked = True
            Else
                chbDRL.Checked = False
            End If

            ' A value above the slider maximum is replaced by "1", so both the slider and the
            ' label then show 1.
            If (Convert.ToByte(Config(11), 16) > tbComfortTime.Maximum) Then
                Config(11) = "1"
            End If

            tbComfortTime.Value = Convert.ToByte(Config(11), 16)
            lblComfortTime.Text = Convert.ToByte(Config(11), 16)

            ' A value above the maximum first becomes 0F (15). The checks below then hold the
            ' slider between its Minimum and Maximum, while the label shows the value after this
            ' replacement.
            If (Convert.ToByte(Config(12), 16) > tbWelcomeMsgTime.Maximum) Then
                Config(12) = "0F"
            End If

            If Convert.ToByte(Config(12), 16) > tbWelcomeMsgTime.Maximum Then
                tbWelcomeMsgTime.Value = tbWelcomeMsgTime.Maximum
            ElseIf Convert.ToByte(Config(12), 16) < tbWelcomeMsgTime.Minimum Then
                tbWelcomeMsgTime.Value = tbWelcomeMsgTime.Minimum
            Else
                tbWelcomeMsgTime.Value = Convert.ToByte(Config(12), 16)
            End If
            lblWelcomeMsgTime.Text = Convert.ToByte(Config(12), 16)

            ' The byte converts implicitly to Boolean, so any nonzero value checks the box, unlike
            ' the other flags, which need exactly "01".
            If Convert.ToByte(Config(13), 16) Then
                chbPersonligtMsg.Checked = True
            Else
                chbPersonligtMsg.Checked = False
            End If

            ' The label is set before clamping, so it can show a value the slider cannot reach.
            lblPersonligMsg.Text = Convert.ToByte(Config(14), 16)

            If Convert.ToByte(Config(14), 16) > tbPersonligTime.Maximum Then
                tbPersonligTime.Value = tbPersonligTime.Maximum
            ElseIf Convert.ToByte(Config(14), 16) < tbPersonligTime.Minimum Then
                tbPersonligTime.Value = tbPersonligTime.Minimum
            Else
                tbPersonligTime.Value = Convert.ToByte(Config(14), 16)
            End If

            Dim field As Integer

            ' Each of fields 15–30 gives at most one character. Chr maps bytes outside the table
            ' through the current ANSI code page, and &H99 always comes back as "ö".
            txbDIM1.Text = ""
            'Message DIM1
            For field = 15 To 30
                Select Case Convert.ToByte(Config(field), 16)
                    Case &H8F
                        txbDIM1.Text &= "Å"
                    Case &H86
                        txbDIM1.Text &= "å"
                    Case &H84
                        txbDIM1.Text &= "ä"
                    Case &H8E
                        txbDIM1.Text &= "Ä"
                    Case &H99
                        txbDIM1.Text &= "ö"
                    ' Byte 91 adds no character, so the displayed line comes out shorter than 16.
                    Case &H91
                    Case Else

                        txbDIM1.Text &= Chr(Convert.ToByte(Config(field), 16))

                End Select
            Next

            ' Fields 31–46 are decoded the same way into the second message box.
            txbDIM2.Text = ""
            'Message DIM2
            For field = 31 To 46
                Select Case Convert.ToByte(Config(field), 16)
                    Case &H8F
                        txbDIM2.Text &= "Å"
                    Case &H86
                        txbDIM2.Text &= "å"
                    Case &H84
                        txbDIM2.Text &= "ä"
                    Case &H8E
                        txbDIM2.Text &= "Ä"
                    Case &H99
                        txbDIM2.Text &= "ö"
                    Case &H91
                    Case Else

                        txbDIM2.Text &= Chr(Convert.ToByte(Config(field), 16))

                End Select
            Next

            ' These last two flags use the same exact "01" test as fields 0–10.
            If Config(47) = "01" Then
                chkbAktiveraSpegellampor.Checked = True
            Else
                chkbAktiveraSpegellampor.Checked = False
            End If

            If Config(48) = "01" Then
                chkbHighBeamFogLights.Checked = True
            Else
                chkbHighBeamFogLights.Checked = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Tries each serial port name in turn, configuring and opening SerialPort1 for it. The first
    ''' port that passes the version test stays open for the rest of the session, because Exit For
    ''' leaves the loop with the port still open.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName & " - " & String.Format(
            "Version {0}",
            My.Application.Info.Version.ToString)

        Dim name As String

        For Each name In IO.Ports.SerialPort.GetPortNames()

            Try

                SerialPort1.BaudRate = 115200
                SerialPort1.DataBits = 8
                SerialPort1.Parity = Parity.None
                SerialPort1.StopBits = StopBits.One
                SerialPort1.PortName = name
                SerialPort1.ReadBufferSize = &H2
                SerialPort1.WriteBufferSize = &H2
                SerialPort1.NewLine = vbCrLf
                SerialPort1.Open()
                ' Drops any bytes already waiting before the first request. The 200 ms sleep gives
                ' the device time after opening before "V" is sent.
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 200
                SerialPort1.WriteTimeout = 200
                SerialPort1.Handshake = Ports.Handshake.XOnXOff
                System.Threading.Thread.Sleep(200)

                SerialPort1.Write("V")
                ' Nothing attached or no reply within ReadTimeout makes this throw, and the Catch
                ' moves on to the next port.
                inVer = SerialPort1.ReadLine
                lblVersion.Text = inVer

                If inVer.Contains("CanBox") Then
                    ' The match is a plain substring test, so any reply containing "2." counts as
                    ' supported. A CanBox reply without it, such as "CanBox 1.0", shows the
                    ' message and End stops the whole application without trying other ports.
                    If inVer.Contains("2.") Then

                        bConnState = True
                        ' Uppdatera already calls UpdateSettings, so the controls are filled twice
                        ' from the same Config.
                        Uppdatera()
                        UpdateSettings()
                        Exit For

                    Else
                        MessageBox.Show("Denna version av CAN BOX stöds inte" & vbCrLf & "Ver: " & inVer, "Felaktig version")
                        End
                    End If


                Else
                    ' The port is closed so that the next pass can set PortName, which SerialPort
                    ' does not allow while the port is open.
                    SerialPort1.Close()
                End If

            Catch ex As Exception
                ' Timeouts, ports that cannot be opened and other errors all end up here, also when
                ' the box answered "V" but not "G". The port is closed, the box counts as not found
                ' and the next name is tried.
                SerialPort1.Close()
                bConnState = False
            End Try

        Next

        ' Also reached when the machine has no serial ports at all. The form stays open with
        ' bConnState False, so every method that needs the box returns at once.
        If bConnState = False Then
            MessageBox.Show("Hittade ingen kompatibel enhet!" & vbCrLf & "Kontrollera drivrutiner och kablar", "Error")
            bConnState = False
            lblVersion.ForeColor = Drawing.Color.Red
        End If

    End Sub


    ''' <summary>
    ''' Has no Handles clause, unlike tbDRL_Scroll_1, which handles tbDRL.Scroll with the same two
    ''' steps.
    ''' </summary>
    Private Sub tbDRL_Scroll(sender As System.Object, e As System.EventArgs)
        lblDRL.Text = tbDRL.Value
        KalkyleraUtData()
    End Sub

    Private Sub tbComfortTime_Scroll(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
        lblComfortTime.Text = tbComfortTime.Value
    End Sub


    Private Sub TrackBar1_Scroll(sender As System.Object, e As System.EventArgs)
        lblWelcomeMsgTime.Text = tbWelcomeMsgTime.Value
        KalkyleraUtData()
    End Sub

    ''' <summary>
    ''' KalkyleraUtData runs first so the bytes sent match the controls even if no change handler
    ''' has run.
    ''' </summary>
    Private Sub btnWrite_Click(sender As System.Object, e As System.EventArgs) Handles btnWrite.Click
        If bConnState = True Then

            KalkyleraUtData()
            Dim verifyfault As Boolean
            Dim i As Integer

            ' The box receives "W" and then exactly 49 raw bytes, fields 0–48. With 50 ms after
            ' each byte, the transfer takes about 2.45 s (49 × 50 ms) before the extra 700 ms
            ' wait.
            SerialPort1.Write("W")

            For i = 0 To 48
                SerialPort1.Write(UtConfig, i, 1)
                System.Threading.Thread.Sleep(50)
            Next

            System.Threading.Thread.Sleep(700)
            ' A box that does not answer in time leaves nothing to verify against.
            Try
                Uppdatera()
            Catch ex As TimeoutException
                MessageBox.Show("Kunde inte verifiera data!", "Fel vid spara till EEPROM")
                Exit Sub
            End Try

            ' Config1 now holds the line Uppdatera just read back, and Config2 the string
            ' KalkyleraUtData built before sending. Only TimeoutException is caught above, so
            ' other read errors reach the caller.
            Dim readBack() As String = Split(Config1, ":")

            Dim written() As String = Split(Config2, ":")

            verifyfault = False

            ' Fields 0 to 48 are compared as numbers, so "1" and "01" count as equal.
            For tmp As Integer = 0 To 48
                If (Convert.ToInt16(readBack(tmp), 16) <> Convert.ToInt16(written(tmp), 16)) Then
                    verifyfault = True
                End If
            Next

            ' One differing field is enough for the error message, and the box keeps whatever it
            ' stored.
            If verifyfault = False Then
                MessageBox.Show("Inställningar sparade!", "Spara")
            Else
                MessageBox.Show("Kunde inte verifiera data!", "Fel vid spara till EEPROM")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Nothing is sent unless the user answers Yes.
    ''' </summary>
    Private Sub btnResetDefaults_Click(sender As System.Object, e As System.EventArgs) Handles btnResetDefaults.Click
        If bConnState = True Then
            If MessageBox.Show("Alla inställningar rensas och återgår till fabriksläge!" _
            + vbNewLine + vbNewLine + "Är du säker?", "Återställ", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                ' The box is given 700 ms after "Z" before its settings are read back, which
                ' refreshes both Config1 and the controls. Only a timeout is caught.
                SerialPort1.Write("Z")

                System.Threading.Thread.Sleep(700)
                Try
                    Uppdatera()
                Catch ex As TimeoutException
                    MessageBox.Show("Kunde inte verifiera data!", "Fel vid spara till EEPROM")
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler and the similar ones below only rerun KalkyleraUtData, which does nothing until
    ''' bConnState is True.
    ''' </summary>
    Private Sub chbAutoFoldMirrors_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbLockBlink_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbGaugesweep_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbRemoteWindows_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbAutoCloseWindows_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbAutoCC_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtKomfortAv_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtKomfort3_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtKomfort4_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtInstegAv_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtInstegSpegel_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtInstegSpegelPos_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub rbtInstegSpegelPosDim_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbDRL_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chbExtraInfobar_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub tnPersonligTime_Scroll(sender As System.Object, e As System.EventArgs)
        lblPersonligMsg.Text = tbPersonligTime.Value
        KalkyleraUtData()
    End Sub

    Private Sub chbPersonligtMsg_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    ''' <summary>
    ''' Typing reruns the full rebuild, so UtConfig always reflects the text as it stands.
    ''' </summary>
    Private Sub txbDIM1_TextChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub txbDIM2_TextChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub

    Private Sub chkbAktiveraSpegellampor_CheckedChanged(sender As System.Object, e As System.EventArgs)
        KalkyleraUtData()
    End Sub


    ''' <summary>
    ''' A click on this label recomputes UtConfig and Config2 and changes nothing else.
    ''' </summary>
    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click
        KalkyleraUtData()
    End Sub

    ''' <summary>
    ''' KalkyleraUtData reads the slider and not the label, so running it before the label update
    ''' gives the same bytes.
    ''' </summary>
    Private Sub tbComfortTime_Scroll_1(sender As System.Object, e As System.EventArgs) Handles tbComfortTime.Scroll
        KalkyleraUtData()
        lblComfortTime.Text = tbComfortTime.Value
    End Sub

    ''' <summary>
    ''' Handles tbWelcomeMsgTime.Scroll and does the same work as TrackBar1_Scroll, in the opposite
    ''' order.
    ''' </summary>
    Private Sub tbWelcomeMsgTime_Scroll(sender As System.Object, e As System.EventArgs) Handles tbWelcomeMsgTime.Scroll
        KalkyleraUtData()
        lblWelcomeMsgTime.Text = tbWelcomeMsgTime.Value
    End Sub

    ''' <summary>
    ''' Handles tbPersonligTime.Scroll, the same two steps as tnPersonligTime_Scroll.
    ''' </summary>
    Private Sub tbPersonligTime_Scroll(sender As System.Object, e As System.EventArgs) Handles tbPersonligTime.Scroll
        KalkyleraUtData()
        lblPersonligMsg.Text = tbPersonligTime.Value
    End Sub

    ''' <summary>
    ''' Handles tbDRL.Scroll. The label shows the raw slider value, which is also the byte stored in
    ''' field 9.
    ''' </summary>
    Private Sub tbDRL_Scroll_1(sender As System.Object, e As System.EventArgs) Handles tbDRL.Scroll
        KalkyleraUtData()
        lblDRL.Text = tbDRL.Value
    End Sub

    ''' <summary>
    ''' UpdateSettings sets this box from field 48, so a change there raises this event and rebuilds
    ''' UtConfig and Config2 while the controls are being filled.
    ''' </summary>
    Private Sub chkbHighBeamFogLights_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkbHighBeamFogLights.CheckedChanged
        KalkyleraUtData()
    End Sub
End Class
