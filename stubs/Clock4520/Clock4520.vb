' Stand-in for the 4520 network clock (a device that can't be had here). It listens on this
' machine for the service's discovery (UDP 30303) and commands (UDP 30304), answers them in the
' formats that tpService's BririniaMod reads and writes, keeps its own users and punches in memory, and
' sends punches and queries (70:-75:) as a clock does, from lines typed on stdin:
'   punch <status 0-3> <user id> [yyyy-MM-dd HH:mm]    hours <user id>    settings
'   ibutton <user id> <16 hex digits>    trans    users    quit
' Start: mono Clock4520.exe [serial, default 001234] [service host:port, default the last sender]
Public Class Clock

    Public Class User
        Public IDEnable, UID, IButton, Name As String
    End Class

    Public Serial As String
    Public Name As String = "Bririnia Clock"
    Public Company As String = ""
    Public Password As String = ""
    ' Location, in text, out text, daylight start (MMDD), daylight end (HHMM), daylight saving
    ' On/Off, pay type: sent in 72: as the service reads them, with the password and serial.
    Public Settings() As String = {"Main", "IN", "OUT", "0310", "0200", "On", "Hourly"}
    Public Users As New List(Of User)
    ' Punches not yet collected, each as its 71: packet.
    Public Punches As New List(Of String)
    ' Every packet received from the service, in order.
    Public Received As New List(Of String)
    ' Where the clock's own messages go: given at the start, then the last sender of a command.
    Public Service As IPEndPoint
    ' Where the packets are shown.
    Public Log As IO.TextWriter = Console.Out
    Private Offset As TimeSpan
    Private Seq As Integer
    ' The punch sent and not yet answered; the next one waits for its 41: (3 s at most).
    Private InFlight As String
    Private SentAt As Date
    Private CmdUdp, DiscUdp As UdpClient
    Private Shared Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Public Sub New(ByVal sn As String, ByVal address As String)
        Serial = "4520-" & sn
        CmdUdp = Bind(address, 30304)
        DiscUdp = Bind(address, 30303)
        Listen(CmdUdp, AddressOf Handle)
        Listen(DiscUdp, AddressOf Discover)
    End Sub

    ' A device has its ports to itself: a second clock on the same ports fails here.
    Private Shared Function Bind(ByVal address As String, ByVal port As Integer) As UdpClient
        Dim u As New UdpClient(AddressFamily.InterNetwork) With {.ExclusiveAddressUse = True}
        u.Client.Bind(New IPEndPoint(IPAddress.Parse(address), port))
        Return u
    End Function

    Public Sub Close()
        CmdUdp.Close()
        DiscUdp.Close()
    End Sub

    Private Sub Listen(ByVal u As UdpClient, ByVal handler As Action(Of String, IPEndPoint))
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              Do
                                                  Dim from As New IPEndPoint(IPAddress.Any, 0)
                                                  Dim s As String = Encoding.ASCII.GetString(u.Receive(from))
                                                  Log.WriteLine("<- " & s)
                                                  handler(s, from)
                                              Loop
                                          Catch ex As ObjectDisposedException
                                          Catch ex As SocketException
                                          End Try
                                      End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Discover(ByVal s As String, ByVal from As IPEndPoint)
        If s.StartsWith("Discovery") Then
            Dim mac As String = "00-04-A3-" & Serial.Substring(Serial.Length - 6, 2) & "-" & Serial.Substring(Serial.Length - 4, 2) & "-" & Serial.Substring(Serial.Length - 2)
            SendTo(DiscUdp, from, "BRIRINIA+" & mac & "+" & Serial & "+" & Name & "+2012-01-01+1.0")
        End If
    End Sub

    Public ReadOnly Property Now() As Date
        Get
            Return Date.Now + Offset
        End Get
    End Property

    Private Sub SetTime(ByVal s As String)
        Offset = Date.ParseExact(s.Substring(0, 12), "yyyyMMddHHmm", Inv) - Date.Now
    End Sub

    ' Commands from the service (and its answers 40: and 41: to the clock's own messages).
    Private Sub Handle(ByVal s As String, ByVal from As IPEndPoint)
        SyncLock Me
            Received.Add(s)
            Service = from
            Dim body As String = s.Substring(3)
            Dim f() As String = body.Split("+"c)
            Select Case s.Substring(0, 3)
                Case "03:"
                    SetTime(body)
                    Send("80:")
                Case "24:"
                    Name = body.Trim
                    Send("80:")
                Case "27:"
                    Password = body.Trim
                    Send("80:")
                Case "44:"
                    SetTime(f(0))
                    Name = f(1).Trim
                    Company = f(2).Trim
                    Password = f(3).Trim
                    Send("80:")
                Case "43:"
                    ' Block of users: first index + count + "IDEnable,UID,iButton,""Name""" each.
                    If Val(f(0)) = 0 Then Users.Clear()
                    For i As Integer = 2 To 1 + CInt(f(1))
                        Dim r() As String = f(i).Split(","c)
                        Users.Add(New User With {.IDEnable = r(0), .UID = r(1), .IButton = r(2), .Name = String.Join(",", r, 3, r.Length - 3).Replace(Chr(34), "").Trim})
                    Next
                    Send("80:")
                Case "46:"
                    Send("73:" & Serial & "+" & Chr(34) & Punches.Count & Chr(34))
                Case "49:"
                    Send("75:" & Serial & "+" & Punches.Count & "+" & Users.Count)
                Case "48:"
                    If CInt(body) < Users.Count Then Send(UserPacket(CInt(body)))
                Case "42:"
                    If Punches.Count > 0 Then SendPunch(Punches(0))
                Case "41:"
                    Punches.Remove(InFlight)
                    InFlight = Nothing
                    If Punches.Count > 0 Then SendPunch(Punches(0))
                Case "72:"
                    Send(SettingsPacket())
                Case "40:"
                    Log.WriteLine("Display: " & body)
            End Select
        End SyncLock
    End Sub

    Private Sub SendPunch(ByVal p As String)
        InFlight = p
        SentAt = Date.Now
        Send(p)
    End Sub

    Private Function UserPacket(ByVal i As Integer) As String
        Dim u As User = Users(i)
        Return "74:" & Serial & "+" & i.ToString("000") & "+" & u.IDEnable & "+" & u.UID & "+" & u.IButton & "+" & Chr(34) & u.Name & Chr(34)
    End Function

    Private Function SettingsPacket() As String
        Dim st() As String = Settings
        Return "72:" & Serial & "+" & Name & "+" & st(0) & "+" & Password & "+" & st(1) & "+" & st(2) & "+" & st(3) & "+" & st(4) & "+" & st(5) & "+" & Serial & "+" & st(6)
    End Function

    Public Sub Send(ByVal s As String)
        SendTo(CmdUdp, Service, s)
    End Sub

    Private Sub SendTo(ByVal u As UdpClient, ByVal ep As IPEndPoint, ByVal s As String)
        Log.WriteLine("-> " & s)
        Dim b() As Byte = Encoding.ASCII.GetBytes(s)
        u.Send(b, b.Length, ep)
    End Sub

    ' The clock's own messages, as a user at the clock makes them.

    ' Status: 0 out, 1 in (keypad); 2 out, 3 in (iButton). The punch stays until the service
    ' answers 41:.
    Public Function Punch(ByVal status As String, ByVal uid As String, Optional ByVal at As String = Nothing) As String
        Dim d As Date = If(at Is Nothing, Now, Date.Parse(at, Inv))
        Dim ib As String = "0000000000000000"
        SyncLock Me
            Dim u As User = Users.Find(Function(x) Val(x.UID) = Val(uid))
            If u IsNot Nothing Then ib = u.IButton
            Seq += 1
            Dim p As String = "71:" & Serial & "," & status & "," & uid.PadLeft(4, "0"c) & "," & d.ToString("yyyy-MM-dd", Inv) & "," & d.ToString("HH:mm", Inv) & "," & Seq & "," & ib
            Punches.Add(p)
            If InFlight Is Nothing OrElse Date.Now > SentAt.AddSeconds(3) Then SendPunch(p)
            Return p
        End SyncLock
    End Function

    Public Sub Hours(ByVal uid As String)
        Send("70:" & uid.PadLeft(4, "0"c))
    End Sub

    Public Sub SendSettings()
        Send(SettingsPacket())
    End Sub

    ' An iButton touched to the clock while enrolling a user.
    Public Sub Enrol(ByVal uid As String, ByVal ib As String)
        SyncLock Me
            Dim i As Integer = Users.FindIndex(Function(x) Val(x.UID) = Val(uid))
            If i < 0 Then
                Users.Add(New User With {.IDEnable = "1", .UID = uid.PadLeft(4, "0"c), .Name = ""})
                i = Users.Count - 1
            End If
            Users(i).IButton = ib
            Send(UserPacket(i))
        End SyncLock
    End Sub

End Class

Module Program

    Sub Main(ByVal args() As String)
        Dim c As New Clock(If(args.Length > 0, args(0), "001234"), "127.0.0.1")
        If args.Length > 1 Then
            Dim hp() As String = args(1).Split(":"c)
            c.Service = New IPEndPoint(IPAddress.Parse(hp(0)), CInt(hp(1)))
        End If
        Do
            Dim line As String = Console.ReadLine()
            ' Without a terminal the clock just keeps answering the service.
            If line Is Nothing Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
            Dim w() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If w.Length = 0 Then Continue Do
            Try
                Select Case w(0)
                    Case "punch"
                        c.Punch(w(1), w(2), If(w.Length > 4, w(3) & " " & w(4), Nothing))
                    Case "hours"
                        c.Hours(w(1))
                    Case "settings"
                        c.SendSettings()
                    Case "ibutton"
                        c.Enrol(w(1), w(2))
                    Case "trans"
                        c.Send("73:" & c.Serial & "+" & Chr(34) & c.Punches.Count & Chr(34))
                    Case "users"
                        c.Send("75:" & c.Serial & "+" & c.Punches.Count & "+" & c.Users.Count)
                    Case "quit"
                        Exit Do
                End Select
            Catch ex As Exception
                Console.WriteLine("Error: " & ex.Message)
            End Try
        Loop
        c.Close()
    End Sub

End Module
