' STAND-IN for the PCLIO programmable I/O controller, a device this machine does not have. It
' makes a pseudo-terminal, publishes its path at the port name it is given and answers the unit's
' serial protocol on it from its own state: its id, outputs, user registers, active high/low,
' analog inputs enabled, interrupt inputs, autostart, run state, error code and stored program.
' The inputs, the analog readings, the error code, the starting user registers and the interrupt
' inputs are set by the options it is started with:
'   PclioUnit.exe [--port /tmp/ttyPCLIO] [--id 0] [--inputs 0-255] [--analog a,b,c,d (0-1023)]
'                 [--error n] [--registers a,b,c,d] [--interrupts 5,7 (of inputs 5-7)]
' It prints each command line it receives. Mono's SerialPort needs libmodemlines.so (LD_PRELOAD)
' to open a pseudo-terminal.
Public Module Unit
    Private Declare Function posix_openpt Lib "libc" (ByVal Flags As Integer) As Integer
    Private Declare Function grantpt Lib "libc" (ByVal Fd As Integer) As Integer
    Private Declare Function unlockpt Lib "libc" (ByVal Fd As Integer) As Integer
    Private Declare Function ptsname Lib "libc" (ByVal Fd As Integer) As IntPtr
    Private Declare Function open Lib "libc" (ByVal Path As String, ByVal Flags As Integer) As Integer
    Private Declare Function read Lib "libc" (ByVal Fd As Integer, ByVal Buffer As Byte(), ByVal Count As IntPtr) As IntPtr
    Private Declare Function write Lib "libc" (ByVal Fd As Integer, ByVal Buffer As Byte(), ByVal Count As IntPtr) As IntPtr
    Private Declare Function tcgetattr Lib "libc" (ByVal Fd As Integer, ByVal Termios As Byte()) As Integer
    Private Declare Sub cfmakeraw Lib "libc" (ByVal Termios As Byte())
    Private Declare Function tcsetattr Lib "libc" (ByVal Fd As Integer, ByVal Actions As Integer, ByVal Termios As Byte()) As Integer
    Private Declare Function symlink Lib "libc" (ByVal Target As String, ByVal Link As String) As Integer

    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100

    Private Master As Integer
    Public Id As String = "0"
    Public Inputs As Integer
    Public Analog() As Integer = {0, 0, 0, 0}
    Public Outputs As Integer
    Public UserRegisters() As Integer = {0, 0, 0, 0}
    Public ActiveHigh As Boolean = True
    Public AnalogEnabled As Integer
    Public Interrupts() As Boolean = {False, False, False}
    Public Autostart As Boolean
    Public Running As Boolean
    Public ErrorCode As Integer
    Public Storing As Boolean
    Public ReadOnly Program As New List(Of String)

    Public Sub Main(ByVal Args() As String)
        Dim Port As String = "/tmp/ttyPCLIO"
        For i As Integer = 0 To Args.Length - 2 Step 2
            Select Case Args(i)
                Case "--port" : Port = Args(i + 1)
                Case "--id" : Id = Args(i + 1)
                Case "--inputs" : Inputs = CInt(Args(i + 1))
                Case "--analog" : Analog = Array.ConvertAll(Args(i + 1).Split(","c), Function(Value) CInt(Value))
                Case "--error" : ErrorCode = CInt(Args(i + 1))
                Case "--registers" : UserRegisters = Array.ConvertAll(Args(i + 1).Split(","c), Function(Value) CInt(Value))
                Case "--interrupts"
                    For Each Input As String In Args(i + 1).Split(","c)
                        Interrupts(CInt(Input) - 5) = True
                    Next
            End Select
        Next

        Master = posix_openpt(O_RDWR Or O_NOCTTY)
        If Master < 0 OrElse grantpt(Master) <> 0 OrElse unlockpt(Master) <> 0 Then Throw New Exception("No pseudo-terminal")
        Dim SlavePath As String = Marshal.PtrToStringAnsi(ptsname(Master))
        ' The other side stays open here too, so the program can close and reopen the port.
        Dim Slave As Integer = open(SlavePath, O_RDWR Or O_NOCTTY)
        Dim Termios(255) As Byte
        tcgetattr(Slave, Termios)
        cfmakeraw(Termios)
        tcsetattr(Slave, 0, Termios)
        IO.File.Delete(Port)
        If symlink(SlavePath, Port) <> 0 Then Throw New Exception("Cannot publish " & SlavePath & " at " & Port)
        Console.WriteLine("PCLIO unit " & Id & " on " & Port & " (" & SlavePath & ")")

        Dim Buffer(255) As Byte
        Dim Line As New Text.StringBuilder
        Do
            Dim Count As Integer = CInt(read(Master, Buffer, New IntPtr(Buffer.Length)))
            If Count <= 0 Then Threading.Thread.Sleep(10) : Continue Do
            For i As Integer = 0 To Count - 1
                If Buffer(i) = 13 Then
                    Console.WriteLine(Line.ToString())
                    Dim Reply As String = Answer(Line.ToString())
                    If Reply IsNot Nothing Then
                        Dim Bytes() As Byte = Text.Encoding.ASCII.GetBytes(Reply)
                        write(Master, Bytes, New IntPtr(Bytes.Length))
                    End If
                    Line.Clear()
                ElseIf Buffer(i) <> 10 Then
                    Line.Append(ChrW(Buffer(i)))
                End If
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Carries out one command line ("@" + axis + command) and returns the reply, each line ending
    ''' in CR, or Nothing when the unit sends none.
    ''' </summary>
    Public Function Answer(ByVal Line As String) As String
        If Not Line.StartsWith("@") Then Return Nothing
        Line = Line.Substring(1)
        If Line = "%" Then Return Id & vbCr
        If Line.StartsWith("~") Then
            Id = Line.Substring(1)
            Return Nothing
        End If
        Dim Digits As Integer = 0
        Do While Digits < Line.Length AndAlso Char.IsDigit(Line(Digits))
            Digits += 1
        Loop
        If Digits = 0 OrElse CInt(Line.Substring(0, Digits)) <> CInt(Id) Then Return Nothing
        Dim Command As String = Line.Substring(Digits)

        If Storing Then
            Program.Add(Command)
            If Command = "Q" Then Storing = False
            Return Nothing
        End If

        Dim Number As Integer = If(Command.Length > 1 AndAlso Char.IsDigit(Command(1)), Val(Command(1)), 0)
        Select Case True
            Case Command = "$" : Return "SMCIO  1.00" & vbCr
            Case Command = "!" : Return ErrorCode & vbCr
            Case Command = "VI5", Command = "VI6", Command = "VI7"
                Return If(Interrupts(Val(Command(2)) - 5), "1", "0") & vbCr
            Case Command = "IR" : Return Inputs & vbCr
            Case Command = "VH" : Return If(ActiveHigh, "1", "0") & vbCr
            Case Command = "H0" : ActiveHigh = True
            Case Command = "H1" : ActiveHigh = False
            Case Command = "VA" : Return AnalogEnabled & vbCr
            Case Command.StartsWith(":") : AnalogEnabled = Val(Command.Substring(1))
            Case Command.StartsWith("D") : AnalogEnabled = 4 - Val(Command.Substring(1))
            Case Command.StartsWith(";") : Return Analog(Val(Command.Substring(1)) - 1) & vbCr
            Case Command.StartsWith("VZ") : Return UserRegisters(Val(Command.Substring(2)) - 1) & vbCr
            Case Command.StartsWith("Z") : UserRegisters(Number - 1) = Val(Command.Substring(2))
            Case Command.StartsWith("T") : UserRegisters(Number - 1) += 1
            Case Command.StartsWith("P") : UserRegisters(Number - 1) -= 1
            Case Command = "VO" : Return Outputs & vbCr
            Case Command.StartsWith("OR") : Outputs = Val(Command.Substring(2)) And 255
            Case Command.StartsWith("O") AndAlso Command.Length = 4 AndAlso Command(2) = "="c
                If Command(3) = "1"c Then
                    Outputs = Outputs Or (1 << (Number - 1))
                Else
                    Outputs = Outputs And Not (1 << (Number - 1))
                End If
            Case Command = "." : Running = False
            Case Command = "R0" : Running = True
            Case Command = "U0" : Autostart = False
            Case Command = "U1" : Autostart = True
            Case Command = "B0"
                Program.Clear()
                Storing = True
            Case Command = "*0"
                ' A stored Pn is listed on two lines: the command, then its register number.
                Dim Listing As New Text.StringBuilder
                For Each Stored As String In Program
                    Listing.Append(Stored & vbCr)
                    If Stored.StartsWith("P") Then Listing.Append(Stored.Substring(1) & vbCr)
                Next
                If Program.Count = 0 Then Listing.Append("Q" & vbCr)
                Return Listing.ToString()
        End Select
        Return Nothing
    End Function
End Module
