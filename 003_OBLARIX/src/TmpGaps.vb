' TEMPORARY skeleton declarations; replaced by the real classes.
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
