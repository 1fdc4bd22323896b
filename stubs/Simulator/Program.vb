' Stand-in for the genset controller (a device): the command line around GensetController.
'
'   mono Simulator.exe [MODEL] [--tcp[=PORT]] [--rtu[=PATH]] [--usb[=PORT]] [--set REG=VALUE]...
'                      [--verbose] [--quiet]
'
' MODEL is one of HGM7110, HGM7120, HGM7110A, HGM7120A, HGM7210, HGM7220, HGM7211, HGM7221,
' HGM7110-DC (default HGM7220; also --model=MODEL). With no link option all three are opened:
' Modbus TCP on 127.0.0.1:502, RTU on /tmp/simtty (the simulator's end of the socat pair whose
' other end is /dev/ttyUSB9), and the USB stand-in's socket on 127.0.0.1:$USBSIM_PORT (5020).
' While it runs, lines on standard input inspect or change it:
'   get REG [COUNT]   set REG VALUE   coils   writes   flash   seed   quit

Option Strict On
Option Explicit On

Imports System.IO
Imports System.Threading

Module Program

    Function Main(args As String()) As Integer
        Dim model As String = "HGM7220"
        Dim tcpPort As Integer = -1, usbPort As Integer = -1, rtuPath As String = Nothing
        Dim sets As New List(Of String)
        Dim verbose As Boolean = False, quiet As Boolean = False
        Dim defaultUsb As Integer = 5020
        Dim envPort As String = Environment.GetEnvironmentVariable("USBSIM_PORT")
        If Not String.IsNullOrEmpty(envPort) Then Integer.TryParse(envPort, defaultUsb)

        For i As Integer = 0 To args.Length - 1
            Dim a As String = args(i)
            Dim name As String = a, value As String = Nothing
            If a.StartsWith("--") AndAlso a.Contains("=") Then
                name = a.Substring(0, a.IndexOf("="c)) : value = a.Substring(a.IndexOf("="c) + 1)
            End If
            Select Case name
                Case "--model" : model = If(value, NextArg(args, i))
                Case "--tcp" : tcpPort = If(value Is Nothing, 502, CInt(value))
                Case "--usb" : usbPort = If(value Is Nothing, defaultUsb, CInt(value))
                Case "--rtu" : rtuPath = If(value, "/tmp/simtty")
                Case "--set" : sets.Add(If(value, NextArg(args, i)))
                Case "--verbose", "-v" : verbose = True
                Case "--quiet", "-q" : quiet = True
                Case "--help", "-h"
                    Usage() : Return 0
                Case Else
                    If a.StartsWith("-") Then
                        Console.Error.WriteLine("Unknown option " & a) : Usage() : Return 2
                    End If
                    model = a
            End Select
        Next
        If tcpPort < 0 AndAlso usbPort < 0 AndAlso rtuPath Is Nothing Then
            tcpPort = 502 : usbPort = defaultUsb : rtuPath = "/tmp/simtty"
        End If

        Dim sim As GensetController
        Try
            sim = New GensetController(model)
        Catch ex As ArgumentException
            Console.Error.WriteLine(ex.Message) : Return 2
        End Try
        If Not quiet Then sim.Log = Console.Out
        sim.LogReads = verbose
        For Each s As String In sets
            Dim parts As String() = s.Split("="c)
            sim.SetRegister(CInt(parts(0)), CInt(parts(1)))
        Next

        Console.WriteLine("Genset controller stand-in: {0} (register 217 = {1}, 218 = {2}, 9000 = {3})",
                          sim.Model, sim.GetRegister(217), sim.GetRegister(218), sim.GetRegister(9000))
        Try
            If tcpPort >= 0 Then sim.StartTcp(tcpPort)
            If usbPort >= 0 Then sim.StartUsb(usbPort)
            If rtuPath IsNot Nothing Then sim.StartRtu(rtuPath)
        Catch ex As Exception
            Console.Error.WriteLine("Cannot open a link: " & ex.Message)
            sim.Stop()
            Return 1
        End Try
        Console.WriteLine("Ready.")

        ' Commands from standard input; at its end (for example < /dev/null) keep serving.
        Do
            Dim line As String = Console.ReadLine()
            If line Is Nothing Then Exit Do
            If Not Command(sim, line.Trim()) Then
                sim.Stop()
                Return 0
            End If
        Loop
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    Private Function NextArg(args As String(), ByRef i As Integer) As String
        i += 1
        If i >= args.Length Then Throw New ArgumentException("Missing value after " & args(i - 1))
        Return args(i)
    End Function

    Private Sub Usage()
        Console.WriteLine("mono Simulator.exe [MODEL] [--tcp[=PORT]] [--rtu[=PATH]] [--usb[=PORT]] [--set REG=VALUE]... [--verbose] [--quiet]")
        Console.WriteLine("MODEL: " & String.Join(", ", GensetController.Models) & " (default HGM7220)")
        Console.WriteLine("No link option opens all: TCP 502, RTU /tmp/simtty, USB $USBSIM_PORT or 5020.")
        Console.WriteLine("Standard input: get REG [COUNT] | set REG VALUE | coils | writes | flash | seed | quit")
    End Sub

    ''' <summary>Runs one console command; False for quit.</summary>
    Private Function Command(sim As GensetController, line As String) As Boolean
        Dim w As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
        If w.Length = 0 Then Return True
        Try
            Select Case w(0).ToLowerInvariant()
                Case "get"
                    Dim start As Integer = CInt(w(1)), count As Integer = If(w.Length > 2, CInt(w(2)), 1)
                    For r As Integer = start To start + count - 1
                        Console.WriteLine("{0} = {1}", r, sim.GetRegister(r))
                    Next
                Case "set"
                    sim.SetRegister(CInt(w(1)), CInt(w(2)))
                    Console.WriteLine("{0} = {1}", CInt(w(1)), sim.GetRegister(CInt(w(1))))
                Case "coils"
                    SyncLock sim.SyncRoot
                        For Each c As CoilCommand In sim.CoilCommands : Console.WriteLine(c) : Next
                    End SyncLock
                Case "writes"
                    SyncLock sim.SyncRoot
                        For Each x As RegisterWrite In sim.Writes : Console.WriteLine(x) : Next
                    End SyncLock
                Case "flash"
                    SyncLock sim.SyncRoot
                        For Each f As FlashCommand In sim.FlashCommands : Console.WriteLine(f) : Next
                        Console.WriteLine("{0} flash bytes written", sim.Flash.Count)
                    End SyncLock
                Case "seed"
                    sim.Seed()
                    Console.WriteLine("Seeded as " & sim.Model)
                Case "quit", "exit"
                    Return False
                Case Else
                    Console.WriteLine("get REG [COUNT] | set REG VALUE | coils | writes | flash | seed | quit")
            End Select
        Catch ex As Exception
            Console.WriteLine("? " & ex.Message)
        End Try
        Return True
    End Function

End Module
