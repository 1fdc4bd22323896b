' Stand-in for the vendor USB HID library CommonV20 (not available): the two calls OBLARIX makes,
' WriteReport and ReadReport (Common.ReadWriteData and ReadWriteZiKu, link "USB"). Instead of a
' HID device, each frame goes over a local TCP socket to the genset controller stand-in
' (stubs/Simulator, "--usb"), on 127.0.0.1 and the port in the environment variable USBSIM_PORT
' (default 5020). On that socket every frame, both ways, is preceded by its length in two bytes,
' high byte first. The frames themselves are the program's: tag (the rolling address byte),
' function, ..., CRC low, CRC high.

Option Strict On
Option Explicit On

Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' WriteReport / ReadReport, as the program calls them unqualified (Imports CommonV20).
''' </summary>
Public Module UsbHid

    ''' <summary>Default port of the simulator's USB socket.</summary>
    Private Const DefaultPort As Integer = 5020
    ''' <summary>Connection attempts give up after this many ms.</summary>
    Private Const ConnectTimeout As Integer = 500

    Private ReadOnly _lock As New Object
    Private _client As TcpClient
    Private _stream As NetworkStream
    Private _rx(-1) As Byte
    Private _port As Integer = -1

    ''' <summary>
    ''' The port used: USBSIM_PORT, else 5020. Setting it (for example from a test) closes the
    ''' connection so the next WriteReport uses the new port.
    ''' </summary>
    Public Property SimulatorPort As Integer
        Get
            SyncLock _lock
                If _port < 0 Then
                    Dim value As Integer
                    If Integer.TryParse(Environment.GetEnvironmentVariable("USBSIM_PORT"), value) AndAlso value > 0 Then
                        _port = value
                    Else
                        _port = DefaultPort
                    End If
                End If
                Return _port
            End SyncLock
        End Get
        Set(value As Integer)
            SyncLock _lock
                _port = value
                CloseLocked()
            End SyncLock
        End Set
    End Property

    ''' <summary>
    ''' Sends one frame to the device. Returns the number of bytes written, or 0 when the device
    ''' cannot be reached (no simulator running). A reply still unread is discarded first.
    ''' </summary>
    Public Function WriteReport(ByVal data() As Byte) As Integer
        If data Is Nothing OrElse data.Length = 0 Then Return 0
        Dim port As Integer = SimulatorPort
        SyncLock _lock
            ' One retry on a fresh connection, for a simulator that was restarted.
            For attempt As Integer = 1 To 2
                If Not EnsureConnected(port) Then Return 0
                Try
                    DiscardLocked()
                    Dim output(data.Length + 1) As Byte
                    output(0) = CByte(data.Length >> 8) : output(1) = CByte(data.Length And &HFF)
                    Array.Copy(data, 0, output, 2, data.Length)
                    _stream.Write(output, 0, output.Length)
                    Return data.Length
                Catch
                    CloseLocked()
                End Try
            Next
            Return 0
        End SyncLock
    End Function

    ''' <summary>
    ''' Fills data with the device's reply, if one has come in (at most data.Length bytes; a
    ''' shorter reply leaves the rest of the array as it was) and returns True; returns False at
    ''' once when there is no reply yet. Waits at most about 2 ms.
    ''' </summary>
    Public Function ReadReport(ByVal data() As Byte) As Boolean
        If data Is Nothing Then Return False
        SyncLock _lock
            If _client Is Nothing Then Return False
            Try
                If _client.Client.Poll(2000, SelectMode.SelectRead) Then
                    Dim available As Integer = _client.Available
                    If available = 0 Then
                        ' Readable with nothing to read: the simulator closed the connection.
                        CloseLocked()
                        Return False
                    End If
                    Dim chunk(available - 1) As Byte
                    Dim n As Integer = _stream.Read(chunk, 0, available)
                    Dim joined(_rx.Length + n - 1) As Byte
                    Array.Copy(_rx, joined, _rx.Length)
                    Array.Copy(chunk, 0, joined, _rx.Length, n)
                    _rx = joined
                End If
            Catch
                CloseLocked()
                Return False
            End Try
            If _rx.Length < 2 Then Return False
            Dim length As Integer = _rx(0) * 256 + _rx(1)
            If _rx.Length < 2 + length Then Return False
            Array.Copy(_rx, 2, data, 0, Math.Min(length, data.Length))
            Dim rest(_rx.Length - 2 - length - 1) As Byte
            Array.Copy(_rx, 2 + length, rest, 0, rest.Length)
            _rx = rest
            Return True
        End SyncLock
    End Function

    Private Function EnsureConnected(ByVal port As Integer) As Boolean
        If _client IsNot Nothing AndAlso _client.Connected Then Return True
        CloseLocked()
        Dim client As New TcpClient(AddressFamily.InterNetwork)
        Try
            Dim result As IAsyncResult = client.BeginConnect(IPAddress.Loopback, port, Nothing, Nothing)
            If Not result.AsyncWaitHandle.WaitOne(ConnectTimeout) Then
                client.Close()
                Return False
            End If
            client.EndConnect(result)
            client.NoDelay = True
            _client = client
            _stream = client.GetStream()
            _rx = New Byte(-1) {}
            Return True
        Catch
            client.Close()
            Return False
        End Try
    End Function

    Private Sub DiscardLocked()
        _rx = New Byte(-1) {}
        Do While _client.Available > 0
            Dim junk(_client.Available - 1) As Byte
            _stream.Read(junk, 0, junk.Length)
        Loop
    End Sub

    Private Sub CloseLocked()
        Try
            If _stream IsNot Nothing Then _stream.Close()
        Catch
        End Try
        Try
            If _client IsNot Nothing Then _client.Close()
        Catch
        End Try
        _stream = Nothing
        _client = Nothing
        _rx = New Byte(-1) {}
    End Sub

End Module
