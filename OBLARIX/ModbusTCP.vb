Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Modbus TCP client used when the link is "TCP/IP" (Common.OpenCom, Common.ReadWriteData).
''' Connect starts an asynchronous connection and returns at once; while it runs AsynConnecting is
''' True, and a refused or timed-out connection just leaves Connected False, without an exception.
''' WriteAsyncData sends one request with a new transaction id; the reply is read in the
''' background, and ReadSuccess turns True once the whole reply to that request is in. ReadData
''' then holds what ReadWriteData copies into InData from index 0: for function 3 the bare
''' register bytes, high byte first; for functions 5 and 6 the echoed value (high, low).
''' The unit id is the station address ModAddr at the time of the request. A closed connection
''' makes Connected False, so the next OpenCom starts a new client.
''' </summary>
Public Class ModbusTCP

    ''' <summary>A connection attempt that has not finished after this many ms is abandoned.</summary>
    Private Const ConnectTimeout As Integer = 3000

    Private ReadOnly _ip As String
    Private ReadOnly _port As Integer
    Private ReadOnly _lock As New Object
    Private _client As TcpClient
    Private _stream As NetworkStream
    Private _connecting As Boolean
    Private _connected As Boolean
    Private _connectTimer As Timer

    ' Receive side: bytes gathered so far, and the request the next reply must answer.
    Private ReadOnly _readBuffer(1023) As Byte
    Private _rx(-1) As Byte
    Private _transaction As UInt16
    Private _expectedFunction As Byte
    Private _expectedCount As Integer
    Private _waiting As Boolean
    Private _success As Boolean
    Private _data(-1) As Byte

    ''' <param name="ip">The module's address, "a.b.c.d".</param>
    ''' <param name="port">The Modbus TCP port, normally 502.</param>
    Public Sub New(ByVal ip As String, ByVal port As Integer)
        _ip = If(ip, "").Trim()
        _port = port
    End Sub

    ''' <summary>True while the connection is open.</summary>
    Public ReadOnly Property Connected As Boolean
        Get
            SyncLock _lock
                Return _connected
            End SyncLock
        End Get
    End Property

    ''' <summary>True while a connection attempt started by Connect is still running.</summary>
    Public ReadOnly Property AsynConnecting As Boolean
        Get
            SyncLock _lock
                Return _connecting
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Starts connecting and returns at once. Does nothing while connected or connecting. A bad
    ''' address, a refusal or no answer within ConnectTimeout only leave Connected False.
    ''' </summary>
    Public Sub Connect()
        SyncLock _lock
            If _connected OrElse _connecting Then Exit Sub
            Dim address As IPAddress = Nothing
            If Not IPAddress.TryParse(_ip, address) Then Exit Sub
            Dim client As New TcpClient(address.AddressFamily)
            client.NoDelay = True
            _client = client
            _connecting = True
            Try
                client.BeginConnect(address, _port, AddressOf ConnectDone, client)
                _connectTimer = New Timer(AddressOf ConnectTimedOut, client, ConnectTimeout, Timeout.Infinite)
            Catch
                _connecting = False
                _client = Nothing
                client.Close()
            End Try
        End SyncLock
    End Sub

    Private Sub ConnectDone(ByVal result As IAsyncResult)
        Dim client As TcpClient = CType(result.AsyncState, TcpClient)
        Dim ok As Boolean = False
        Try
            client.EndConnect(result)
            ok = client.Connected
        Catch
            ok = False
        End Try
        SyncLock _lock
            If _connectTimer IsNot Nothing Then _connectTimer.Dispose() : _connectTimer = Nothing
            If client IsNot _client Then
                ' DisConnect or a timeout came first.
                client.Close()
                Exit Sub
            End If
            _connecting = False
            If Not ok Then
                client.Close()
                _client = Nothing
                Exit Sub
            End If
            Try
                _stream = client.GetStream()
                _connected = True
                _rx = New Byte(-1) {}
                _stream.BeginRead(_readBuffer, 0, _readBuffer.Length, AddressOf ReadDone, client)
            Catch
                CloseLocked()
            End Try
        End SyncLock
    End Sub

    Private Sub ConnectTimedOut(ByVal state As Object)
        SyncLock _lock
            If state IsNot _client OrElse Not _connecting Then Exit Sub
            _connecting = False
            _client = Nothing
            If _connectTimer IsNot Nothing Then _connectTimer.Dispose() : _connectTimer = Nothing
        End SyncLock
        ' Closing makes the pending BeginConnect complete; ConnectDone then closes quietly.
        Try
            CType(state, TcpClient).Close()
        Catch
        End Try
    End Sub

    ''' <summary>Closes the connection (or abandons a running attempt). Never throws.</summary>
    Public Sub DisConnect()
        SyncLock _lock
            CloseLocked()
        End SyncLock
    End Sub

    Private Sub CloseLocked()
        _connected = False
        _connecting = False
        _waiting = False
        If _connectTimer IsNot Nothing Then _connectTimer.Dispose() : _connectTimer = Nothing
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
    End Sub

    ''' <summary>
    ''' Sends one request: for function 3 StartAddr and the register count, for functions 5 and 6
    ''' the coil or register and the value. The unit id is ModAddr. Any earlier reply still due is
    ''' dropped, and ReadSuccess stays False until this request's reply is in.
    ''' </summary>
    Public Sub WriteAsyncData(ByVal StartAddr As Integer, ByVal Value As Integer, ByVal FunNum As Integer)
        Dim frame(11) As Byte
        SyncLock _lock
            _transaction = CUShort((CInt(_transaction) + 1) And &HFFFF)
            _expectedFunction = CByte(FunNum And &HFF)
            _expectedCount = Value
            _success = False
            _data = New Byte(-1) {}
            _waiting = True
            ' MBAP header: transaction id, protocol 0, 6 bytes follow, unit id.
            frame(0) = CByte(_transaction >> 8) : frame(1) = CByte(_transaction And &HFF)
            frame(2) = 0 : frame(3) = 0
            frame(4) = 0 : frame(5) = 6
            frame(6) = ModAddr
            ' PDU: function, address, count or value.
            frame(7) = _expectedFunction
            frame(8) = CByte((StartAddr >> 8) And &HFF) : frame(9) = CByte(StartAddr And &HFF)
            frame(10) = CByte((Value >> 8) And &HFF) : frame(11) = CByte(Value And &HFF)
            If Not _connected OrElse _stream Is Nothing Then Exit Sub
            Try
                _stream.Write(frame, 0, frame.Length)
            Catch
                CloseLocked()
            End Try
        End SyncLock
    End Sub

    ''' <summary>True once the whole reply to the latest WriteAsyncData request is in.</summary>
    Public Function ReadSuccess() As Boolean
        SyncLock _lock
            Return _success
        End SyncLock
    End Function

    ''' <summary>
    ''' The latest reply as ReadWriteData reads it from index 0: function 3 gives the register
    ''' bytes, high byte first; functions 5 and 6 give the echoed value; others the PDU after
    ''' the function code.
    ''' </summary>
    Public ReadOnly Property ReadData As Byte()
        Get
            SyncLock _lock
                Return CType(_data.Clone(), Byte())
            End SyncLock
        End Get
    End Property

    Private Sub ReadDone(ByVal result As IAsyncResult)
        Dim client As TcpClient = CType(result.AsyncState, TcpClient)
        SyncLock _lock
            If client IsNot _client OrElse _stream Is Nothing Then Exit Sub
            Dim n As Integer
            Try
                n = _stream.EndRead(result)
            Catch
                n = 0
            End Try
            If n <= 0 Then
                ' The module closed the connection.
                CloseLocked()
                Exit Sub
            End If
            Dim joined(_rx.Length + n - 1) As Byte
            Array.Copy(_rx, joined, _rx.Length)
            Array.Copy(_readBuffer, 0, joined, _rx.Length, n)
            _rx = joined
            TakeFrames()
            Try
                _stream.BeginRead(_readBuffer, 0, _readBuffer.Length, AddressOf ReadDone, client)
            Catch
                CloseLocked()
            End Try
        End SyncLock
    End Sub

    ''' <summary>Takes every complete MBAP frame out of _rx; keeps the one answering the request.</summary>
    Private Sub TakeFrames()
        Do While _rx.Length >= 7
            Dim length As Integer = _rx(4) * 256 + _rx(5)
            If _rx(2) <> 0 OrElse _rx(3) <> 0 OrElse length < 2 OrElse length > 254 Then
                ' Not a Modbus TCP frame: drop what has come so far.
                _rx = New Byte(-1) {}
                Exit Sub
            End If
            If _rx.Length < 6 + length Then Exit Sub
            Dim transaction As Integer = _rx(0) * 256 + _rx(1)
            Dim pdu(length - 2) As Byte
            Array.Copy(_rx, 7, pdu, 0, length - 1)
            Dim rest(_rx.Length - 6 - length - 1) As Byte
            Array.Copy(_rx, 6 + length, rest, 0, rest.Length)
            _rx = rest
            If _waiting AndAlso transaction = _transaction Then Accept(pdu)
        Loop
    End Sub

    ''' <summary>
    ''' Checks the reply PDU against the request. An exception reply or a wrong length is not
    ''' taken, so ReadWriteData times out and tries again.
    ''' </summary>
    Private Sub Accept(ByVal pdu() As Byte)
        If pdu.Length = 0 OrElse pdu(0) <> _expectedFunction Then Exit Sub
        Select Case _expectedFunction
            Case 3, 4
                If pdu.Length < 2 OrElse pdu(1) <> _expectedCount * 2 OrElse pdu.Length < 2 + pdu(1) Then Exit Sub
                _data = New Byte(pdu(1) - 1) {}
                Array.Copy(pdu, 2, _data, 0, pdu(1))
            Case 5, 6
                If pdu.Length < 5 Then Exit Sub
                _data = New Byte() {pdu(3), pdu(4)}
            Case Else
                _data = New Byte(pdu.Length - 2) {}
                Array.Copy(pdu, 1, _data, 0, pdu.Length - 1)
        End Select
        _waiting = False
        _success = True
    End Sub

End Class
