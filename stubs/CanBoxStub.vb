' Stand-in for a CanBox, the CAN-bus module that CANBox Setup talks to over a serial port. It is no
' device: it does the box's side of the program's protocol on a pseudo-terminal, linked at a port
' path that the program finds, and holds the box's 50-byte image in memory.
'   mono CanBoxStub.exe [port path, default /dev/ttyUSB0] [version text, default "CanBox v2.1"]
'                       [replies it gives before it falls silent, default no limit]
' The program must run with stubs/bin/ptycable.so preloaded to open the pty (see ptycable.c).
Imports System.Runtime.InteropServices

Module CanBoxStub
    Const O_RDWR As Integer = 2
    Const O_NOCTTY As Integer = &H100

    <DllImport("libc", SetLastError:=True)>
    Private Function posix_openpt(flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)>
    Private Function grantpt(fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)>
    Private Function unlockpt(fd As Integer) As Integer
    End Function
    <DllImport("libc")>
    Private Function ptsname(fd As Integer) As IntPtr
    End Function
    <DllImport("libc")>
    Private Function open(path As String, flags As Integer) As Integer
    End Function
    <DllImport("libc")>
    Private Function read(fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")>
    Private Function write(fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")>
    Private Function readlink(path As String, buffer As Byte(), size As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)>
    Private Function symlink(target As String, path As String) As Integer
    End Function
    <DllImport("libc")>
    Private Function unlink(path As String) As Integer
    End Function

    ''' <summary>
    ''' The image the box leaves the factory with, in the layout of Form1.KalkyleraUtData: every
    ''' setting off, DRL level 8, comfort time 1, both display times 5 s, both lines blank.
    ''' </summary>
    Function FactoryImage() As Byte()
        Dim image(49) As Byte
        image(9) = 8
        image(11) = 1
        image(12) = 5
        image(14) = 5
        For i = 15 To 46
            image(i) = &H20
        Next
        image(49) = &HFF
        Return image
    End Function

    ''' <summary>The image as the box sends it: each byte as two uppercase hex digits and ":".</summary>
    Function HexImage(image As Byte()) As String
        Return String.Concat(image.Select(Function(b) b.ToString("X2") & ":"))
    End Function

    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "/dev/ttyUSB0")
        Dim version = If(args.Length > 1, args(1), "CanBox v2.1")
        Dim replies = If(args.Length > 2, CInt(args(2)), Integer.MaxValue)

        Dim master = posix_openpt(O_RDWR Or O_NOCTTY)
        If master < 0 OrElse grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then
            Console.Error.WriteLine("Cannot open a pseudo-terminal: error " & Marshal.GetLastWin32Error())
            Environment.Exit(1)
        End If
        Dim slave = Marshal.PtrToStringAnsi(ptsname(master))
        ' The box keeps the slave side open itself, so that the master stays readable while the
        ' program has the port closed.
        open(slave, O_RDWR Or O_NOCTTY)

        ' A link left by an earlier stand-in is replaced; anything else at the path stays.
        If readlink(port, New Byte(0) {}, New IntPtr(1)).ToInt64() >= 0 Then unlink(port)
        If symlink(slave, port) <> 0 Then
            Console.Error.WriteLine("Cannot link " & port & " to " & slave & ": error " & Marshal.GetLastWin32Error())
            Environment.Exit(1)
        End If
        AddHandler Console.CancelKeyPress, Sub() unlink(port)
        Console.WriteLine("CanBox stand-in """ & version & """ at " & port & " (" & slave & ")")

        Dim image = FactoryImage()
        Dim one(0) As Byte
        Dim readByte = Function() As Byte
                           If read(master, one, New IntPtr(1)).ToInt64() <> 1 Then Environment.Exit(1)
                           Return one(0)
                       End Function
        Dim send = Sub(reply As String)
                       If replies = 0 Then Return
                       replies -= 1
                       Dim bytes = System.Text.Encoding.ASCII.GetBytes(reply & vbCrLf)
                       write(master, bytes, New IntPtr(bytes.Length))
                   End Sub

        Do
            Dim command = Chr(readByte())
            Select Case command
                Case "V"
                    Console.WriteLine(command)
                    send(version)
                Case "G"
                    Console.WriteLine(command)
                    send(HexImage(image))
                Case "W"
                    For i = 0 To 48
                        image(i) = readByte()
                    Next
                    Console.WriteLine(command & " " & HexImage(image))
                Case "Z"
                    image = FactoryImage()
                    Console.WriteLine(command & " " & HexImage(image))
            End Select
        Loop
    End Sub
End Module
