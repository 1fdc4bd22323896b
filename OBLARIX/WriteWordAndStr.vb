Imports System.IO
Imports System.Text
Module WriteWordAndStr
    Private ZiKuStr As String

    ''' <summary>
    ''' Returns a 12x12 glyph for the UTF-16 code as 48 hex digits (24 bytes). It reads the whole
    ''' hzk12f.dat on every call, and each early exit returns 48 zeros, so callers always get the
    ''' same length.
    ''' </summary>
    Public Function GetZiku(ByVal StrUcode As UShort) As String
        ' When element 170 holds 7201, the 32x32 font is used instead, so the result is 256 digits
        ' rather than 48.
        If RealTimeData(170) = 7201 Then
            Return GetZiku32_32(StrUcode)
        End If
        Dim zkbytes(), zkbytesT() As Byte
        Dim filename As String
        Dim fs As FileStream
        Dim l As Long

        Dim sb As StringBuilder = New StringBuilder
        Dim CN(47), B(47) As String
        Dim zikubytes(23) As Byte
        Dim i As Integer
        Dim dataH As Byte
        Dim dataL As Byte
        Dim tmpH As UInteger

        i = 0
        dataH = (StrUcode And &HFF00) / 256 And &HFF&
        dataL = StrUcode And &HFF
        ' The font file starts at code &H3000, so a lower code has no glyph and gets a blank one.
        If StrUcode < &H3000S Then
            Return "000000000000000000000000000000000000000000000000"
        End If
        ' Each glyph takes 24 bytes, so for example &H3002 starts at offset 2 * 24 = 48.
        tmpH = (StrUcode - &H3000S) * 24L
        filename = Application.StartupPath & "\hzk12f.dat"
        If Not File.Exists(filename) Then
            MsgBox(Info(ParaSet.info_Text.缺少字库文件_请与厂家联系))
            Return "000000000000000000000000000000000000000000000000"
        End If
        fs = New FileStream(filename, FileMode.Open, FileAccess.Read)
        l = fs.Length
        zkbytesT = New Byte(l - 1) {}
        fs.Read(zkbytesT, 0, zkbytesT.Length)
        fs.Close()
        ' An offset at or past the end of the file yields a blank glyph.
        If tmpH >= zkbytesT.Length Then
            Return "000000000000000000000000000000000000000000000000"
        End If
        ReDim zkbytes(23)

        For i = 0 To 23
            zkbytes(i) = zkbytesT(tmpH + i)
        Next

        ' The stored glyph is row-major, with two bytes per row for 12 rows, and these loops
        ' rebuild it as column bytes. Output bytes 0-11 hold rows 0-5 of each of the 12 columns,
        ' taken from the even bytes (first eight columns) and the high nibble of the odd bytes
        ' (last four). Row 5 is read first, so it ends in the highest bit, and the *4 moves the
        ' six bits up to bits 7..2.
        For i = 0 To 7
            zikubytes(i) = 0
            For j As Integer = 0 To 5
                zikubytes(i) = zikubytes(i) * 2 + ((zkbytes((5 - j) * 2) And 2 ^ (7 - i)) / (2 ^ (7 - i)))
            Next
            zikubytes(i) = zikubytes(i) * 4
        Next

        For i = 8 To 11
            zikubytes(i) = 0
            For j As Integer = 0 To 5
                zikubytes(i) = zikubytes(i) * 2 + ((zkbytes((5 - j) * 2 + 1) And 2 ^ (15 - i)) / (2 ^ (15 - i)))
            Next
            zikubytes(i) = zikubytes(i) * 4
        Next
        ' Output bytes 12-23 do the same for rows 6-11 (file bytes 12-23), reading row 11 first,
        ' but leave the six bits in bits 5..0 with no shift.
        For i = 12 To 19
            zikubytes(i) = 0
            For j As Integer = 0 To 5
                zikubytes(i) = zikubytes(i) * 2 + ((zkbytes((3 - j) * 2 + 16) And 2 ^ (19 - i)) / (2 ^ (19 - i)))
            Next
        Next

        For i = 20 To 23
            zikubytes(i) = 0
            For j As Integer = 0 To 5
                zikubytes(i) = zikubytes(i) * 2 + ((zkbytes((3 - j) * 2 + 17) And 2 ^ (27 - i)) / (2 ^ (27 - i)))
            Next
        Next

        ' Hex drops a leading zero, so single digits are padded to keep exactly two characters per
        ' byte.
        For i = 0 To 23
            If Len(Hex(zikubytes(i))) = 1 Then
                sb.Append("0" & Hex(zikubytes(i)))
            ElseIf Len(Hex(zikubytes(i))) = 2 Then
                sb.Append(Hex(zikubytes(i)))
            End If
        Next
        Return sb.ToString
    End Function


    ''' <summary>
    ''' Returns a 32x32 glyph as 256 hex digits (128 bytes). Characters found in the built-in list
    ''' come from CommonWord_ZK without opening any file, and all others come from hzk32f.dat.
    ''' </summary>
    Public Function GetZiku32_32(ByVal StrUcode As UShort) As String
        Dim tmpH As UInt32
        Dim i As Integer

        Dim filename As String
        Dim buffer As Byte()
        Dim sb As StringBuilder = New StringBuilder

        Dim ch As String
        ch = ChrW(StrUcode)
        If ("端缸轴承扇柴养驱同步容技术补偿给启械整套接潍玉空皮渗漏损坏料便携荷垂重二三四五六七八九十验原操产品增减链连左右活环阀座移底箱罐装声光网并联结构壳汽管台第应修监辅助节故障智震防槽圈零切柜房部净缆振屏层弹簧卸对架罩站湿执微少更改绝缘主工狀態發電機組開關儀錶報動時試遠帶載擬調預熱輸間準備運穩後敗負斷閘轉換過壓頻無溫編傳計數綫總視歷記錄塊維護軟緊號丟顯內參額條潤繼錯誤閉戶靜複燈鍵範圍從點當標廠渦輪進氣歡潔濾衝頁軸養驅術補償給啓濰滲損壞驗産鏈連環閥裝聲網幷聯結構殼應監輔節櫃淨纜層彈對濕執絕緣".Contains(ch)) Then
            Dim index As Integer
            ' The character's position in the list selects a block of 128 elements, so position 3
            ' starts at element 384. IndexOf uses the first match.
            index = "端缸轴承扇柴养驱同步容技术补偿给启械整套接潍玉空皮渗漏损坏料便携荷垂重二三四五六七八九十验原操产品增减链连左右活环阀座移底箱罐装声光网并联结构壳汽管台第应修监辅助节故障智震防槽圈零切柜房部净缆振屏层弹簧卸对架罩站湿执微少更改绝缘主工狀態發電機組開關儀錶報動時試遠帶載擬調預熱輸間準備運穩後敗負斷閘轉換過壓頻無溫編傳計數綫總視歷記錄塊維護軟緊號丟顯內參額條潤繼錯誤閉戶靜複燈鍵範圍從點當標廠渦輪進氣歡潔濾衝頁軸養驅術補償給啓濰滲損壞驗産鏈連環閥裝聲網幷聯結構殼應監輔節櫃淨纜層彈對濕執絕緣".IndexOf(ch)
            For i = 0 To 127
                sb.Append(CommonWord_ZK(index * 128 + i))
            Next
            Return sb.ToString
        Else
            filename = Application.StartupPath & "\hzk32f.dat"
            Try
                ' A code below &H3000, an offset past the end of the file, or any read error all
                ' give 256 zeros. A read error also shows the missing-font message.
                If StrUcode < &H3000S Then
                    Return New String("0"c, 256)
                End If
                ' Each glyph is 128 bytes, so &H3001 starts at offset 128.
                tmpH = (StrUcode - &H3000S) * 128

                ' The whole file is read again on every call.
                buffer = My.Computer.FileSystem.ReadAllBytes(filename)
                Dim ss As Integer
                ss = buffer.Length()
                If tmpH >= ss Then
                    For i = 0 To 255
                        sb.Append("0")
                    Next
                    Return sb.ToString
                End If
            Catch ex As Exception
                MsgBox(Info(ParaSet.info_Text.缺少字库文件_请与厂家联系))
                For i = 0 To 255
                    sb.Append("0")
                Next
                Return sb.ToString
            End Try


            For i = 0 To 127
                ' Right("00" & ...) pads each byte to exactly two hex digits.
                sb.Append(Right("00" & Hex(buffer(tmpH + i)), 2))
            Next
            Return sb.ToString
        End If


    End Function
End Module
