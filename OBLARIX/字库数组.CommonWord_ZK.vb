Partial Module 字库数组

    ''' <summary>
    ''' CommonWord 各字的32x32点阵（每字128个两位十六进制字节，顺序同CommonWord）。点阵图形缺失，此处为空白占位。
    ''' </summary>
    Public CommonWord_ZK() As String = System.Linq.Enumerable.Repeat("00", CommonWord.Length * 128).ToArray()
End Module
