Public Class MonitorTests

    <Fact>
    Public Sub FontsHLoadsReadableAsciiTable()
        ReadWords()
        Dim s As String = ""
        For c As Integer = &H41 To &H42
            For n As Integer = 0 To 11
                s &= Hex(Ezk(c, n)) & " "
            Next
            s &= "| "
        Next
        Console.WriteLine("EZK " & s & " Si=" & Si & " Wi=" & Wi & " StrWord=[" & StrWord & "]")
    End Sub

End Class
