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
Namespace Global.Microsoft.Office.Interop.Excel
    Public Class Application
        Public Function Workbooks() As Object
            Return Nothing
        End Function
        Public Sub Quit()
        End Sub
    End Class
    Public Class ApplicationClass
        Inherits Application
    End Class
    Public Class Workbook
        Public Sub Save()
        End Sub
        Public Function Sheets(ByVal i As Integer) As Object
            Return Nothing
        End Function
    End Class
    Public Class Range
        Public Function Rows(ByVal r As Object) As Object
            Return Nothing
        End Function
        Default Public Property Item(ByVal r As Object, Optional ByVal c As Object = Nothing) As Object
            Get
                Return Nothing
            End Get
            Set(ByVal value As Object)
            End Set
        End Property
    End Class
    Public Class Worksheet
        Public ReadOnly Property Cells() As Range
            Get
                Return New Range
            End Get
        End Property
        Public Function Range(ByVal r As String) As Object
            Return Nothing
        End Function
    End Class
End Namespace
Public Module TmpUsb
    Public Function WriteReport(ByVal d() As Byte) As Integer
        Return 0
    End Function
    Public Function ReadReport(ByVal d() As Byte) As Boolean
        Return False
    End Function
End Module
