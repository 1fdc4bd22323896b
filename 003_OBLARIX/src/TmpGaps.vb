' TEMPORARY skeleton declarations; replaced by the real classes.
Public Class ModbusTCP
    Public Sub New(ByVal ip As String, ByVal port As Integer)
    End Sub
    Public Sub Connect()
    End Sub
    Public Connected, AsynConnecting As Boolean
    Public Sub DisConnect()
    End Sub
    Public Sub WriteAsyncData(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer)
    End Sub
    Public Function ReadSuccess() As Boolean
        Return False
    End Function
    Public ReadData() As Byte
End Class
Public Class IpAddr
    Inherits UserControl
    Public Addr1, Addr2, Addr3, Addr4 As String
    Public IpAddress As String = "127.0.0.1"
End Class
Public Module TmpUsb
    Public Function WriteReport(ByVal d() As Byte) As Integer
        Return 0
    End Function
    Public Function ReadReport(ByVal d() As Byte) As Boolean
        Return False
    End Function
End Module
