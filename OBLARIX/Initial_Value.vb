Partial Module Initial_Value

#Region "硬件定义"
    ''' <summary>
    ''' Builds GetActionName with one display name per status bit, 16 entries per block. The entry
    ''' for a bit sits at its block start plus its bit offset, so the blocks start at 0, 16, 32 and
    ''' so on. Both language branches must lay out the same blocks at the same offsets, or one bit
    ''' would mean different things in Chinese and English.
    ''' </summary>
    Sub AlarmName()
        Dim i As Integer = 0
        ' ReDim without Preserve makes a new array with every entry Nothing, so no name from an
        ' earlier call or language survives. Upper bound 751 gives 752 slots, but the last block
        ' written starts at 688, so indices 704 to 751 stay Nothing. If an Enum.Parse call throws,
        ' the new array is already in place and everything from that point on stays Nothing.
        ReDim GetActionName(751)
        ' InitValue(1) = 0 selects Chinese names and 1 selects English. Any other value runs
        ' neither branch and leaves the whole table Nothing.
        If InitValue(1) = 0 Then
            ' Block 0 to 15 holds the common summary bits and the current mode.
            GetActionName(0) = "公共报警"
            ' Besides index 0, block 0 names only offsets 1 to 5 and 8 to 11. Offsets 6, 7 and 12
            ' to 15 get the reserved text, so a bit at any of those positions shows 保留 in Chinese.
            GetActionName(1) = "公共停机报警"
            GetActionName(2) = "公共警告报警"
            GetActionName(3) = "公共跳闸停机报警"
            GetActionName(4) = "公共跳闸不停机"
            GetActionName(5) = "公共跳闸停机报警和公共停机报警"
            GetActionName(6) = "保留"
            GetActionName(7) = "保留"
            GetActionName(8) = "系统在手动试机模式"
            ' The four mode names sit at 8 to 11, so the auto-mode text is at index 9. Index 534
            ' in block 528 to 543 carries the very same text, 系统在自动模式, so two different bits share
            ' one display string. Anything that maps a name back to a bit must use the index.
            GetActionName(9) = "系统在自动模式"
            GetActionName(10) = "系统在手动模式"
            GetActionName(11) = "系统在停机模式"
            GetActionName(12) = "保留"
            GetActionName(13) = "保留"
            GetActionName(14) = "保留"
            GetActionName(15) = "保留"
            '停机报警
            i = 16
            ' From here on, i is the first index of the current block. Each later block adds
            ' exactly 16 to it before assigning offsets 0 to 15.
            GetActionName(i + 0) = "紧急停机报警"
            ' Worked index: i is 16 here, so 紧急停机报警 lands at 16 + 0 = 16 and 油压低输入报警停机 at 16 + 15
            ' = 31. Every name's index is its block start plus the literal offset written beside
            ' it.
            GetActionName(i + 1) = "超速报警停机"
            GetActionName(i + 2) = "欠速停机"
            GetActionName(i + 3) = "速度信号丢失"
            ' 速度信号丢失 at 16 + 3 = 19 appears again at 304 + 2 = 306 in the warning block. The same
            ' text names two different bits, so only the index tells them apart.
            GetActionName(i + 4) = "发电过频停机"
            GetActionName(i + 5) = "发电欠频停机"
            GetActionName(i + 6) = "发电过压停机"
            GetActionName(i + 7) = "发电欠压停机"
            GetActionName(i + 8) = "起动失败报警"
            GetActionName(i + 9) = "发电过流停机"
            GetActionName(i + 10) = "维护时间到停机"
            GetActionName(i + 11) = "ECU报警停机"
            GetActionName(i + 12) = "逆功率报警停机"
            GetActionName(i + 13) = "过功率报警停机"
            GetActionName(i + 14) = "温度高输入报警停机"
            GetActionName(i + 15) = "油压低输入报警停机"

            i += 16
            ' Block 32 to 47. The offset comes from Enum.Parse on a member name, which throws
            ' ArgumentException if the name is not a member of the enum. These strings must match
            ' the member names exactly, and renaming a member breaks this method at run time, not
            ' at compile time.
            GetActionName(i + 0) = "ECU通信失败报警停机"
            ' The loop runs seven times, for n = 2 to 8. Offset 0 and offsets 8 to 15 are fixed,
            ' so every offset is set only if these seven members take offsets 1 to 7, each a
            ' different one. An offset that no member takes stays Nothing, because ReDim has just
            ' cleared the array.
            For n As Integer = 2 To 8
                ' n.ToString on an Integer gives plain digits, so the keys are 保留2 through 保留8.
                ' There is no key 保留1 in this block.
                Dim str As String = "保留" & n.ToString
                ' The parsed member value is added to i as the bit offset. Every member used this
                ' way must lie in 0 to 15, or the write lands in a neighbouring block.
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong3), str))) = "保留"
            Next
            ' These fixed offsets are assigned after the loop, so if a reserved member shared one
            ' of offsets 8 to 15, the named entry would win. Offset 0, seven reserved members (2
            ' to 8) and offsets 8 to 15 make 16.
            GetActionName(i + 8) = "温度开路停机"
            ' Worked index: with i = 32, the temperature group sits at 40 to 42, with 43 reserved.
            ' The oil-pressure group sits at 44 to 46, with 47 reserved.
            GetActionName(i + 9) = "温度高报警停机"
            GetActionName(i + 10) = "温度低报警停机"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "油压开路停机"
            GetActionName(i + 13) = "油压高报警停机"
            GetActionName(i + 14) = "油压低报警停机"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 48 to 63 holds level and programmable-sensor shutdowns, plus five reserved
            ' offsets at the end.
            GetActionName(i + 0) = "液位开路停机"
            ' Offsets 0 to 2, 4 to 6 and 8 to 10 form three open/high/low groups: the level sensor
            ' and programmable sensors 1 and 2. Each group is followed by a reserved offset. Block
            ' 336 to 351 uses the same pattern for warnings, so a bit's position inside its group
            ' means the same in both blocks.
            GetActionName(i + 1) = "液位高报警停机"
            GetActionName(i + 2) = "液位低报警停机"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "可编程1开路停机"
            GetActionName(i + 5) = "可编程1高停机"
            GetActionName(i + 6) = "可编程1低停机"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "可编程2开路停机"
            GetActionName(i + 9) = "可编程2高停机"
            GetActionName(i + 10) = "可编程2低停机"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            ' Blocks 64 to 111 (three blocks) are reserved at every offset in both languages.
            i += 16
            ' i is 64 here. All sixteen writes use the plain reserved text and no enum lookup, so
            ' nothing in the three reserved blocks 64 to 111 can throw or depend on a member
            ' value.
            GetActionName(i + 0) = "保留"
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Second reserved block, indices 80 to 95.
            GetActionName(i + 0) = "保留"
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Third reserved block, indices 96 to 111. The next step brings i to 112.
            GetActionName(i + 0) = "保留"
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 112 to 127. The member name is both the lookup key and the displayed text, so
            ' for n = 1 the key and the name are the same string. Seven input members plus offsets
            ' 7 to 15 make 16.
            For n As Integer = 1 To 7
                ' The fixed writes below cover offsets 7 to 15. The seven JianKong9 members must
                ' therefore take offsets 0 to 6 between them for the block to be complete. With n
                ' = 4 both the key and the stored text are 输入口4停机.
                Dim newValue As String = "输入口" & n & "停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong9), newValue))) = newValue
            Next
            ' These nine reserved writes cover indices 119 to 127. They run after the loop, so a
            ' JianKong9 member valued 7 or more would have its name replaced here by the reserved
            ' text.
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 128 to 143. Four modules times four inputs is 16 members, which fills the
            ' block. All of them show as reserved, but each name must still parse or the method
            ' throws.
            For m As Integer = 1 To 4
                ' m is the outer loop and n the inner one, so the keys run from module 1 input 1
                ' through module 1 input 4, then on to module 4 input 4. The order of the writes
                ' does not change the result, because every parsed offset gets the same reserved
                ' text.
                For n As Integer = 1 To 4
                    ' The key is built with no separators. For m = 2 and n = 3 it is
                    ' 扩展输入模块2输入口3报警停机, and it must match a JianKong10 member character for
                    ' character.
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "报警停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong10), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 144 to 159: offset 0, four input-module members, ten output-module members and
            ' offset 15 make 16.
            GetActionName(i + 0) = "GSM通信失败"
            ' Index 144 holds GSM通信失败, the same text written at 208, 272 and 483. The text alone
            ' does not show which block a bit came from.
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败报警停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong11), newValue))) = "保留"
            Next
            ' Offsets 0 and 15 are fixed, so the four input-module members and the ten
            ' output-module members must take offsets 1 to 14 between them. Both loops parse into
            ' Jiankong11, so their members share one value space. Two members with the same value
            ' would leave some offset Nothing.
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败报警停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong11), newValue))) = "保留"
            Next
            ' Offset 15 is index 159, the last entry of this block.
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 160 to 175. Display-module numbering starts at 2, so there are three members.
            ' These plus offsets 3 to 10 and reserved members 2 to 6 make 16.
            For n As Integer = 2 To 4
                ' The three display-module keys run 扩展显示模块2 to 扩展显示模块4. With the five reserved
                ' keys parsed further down, Jiankong12 supplies eight members, and these must take
                ' offsets 0 to 2 and 11 to 15 around the named offsets 3 to 10.
                Dim newValue As String = "扩展显示模块" & n & "通信失败报警停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong12), newValue))) = "保留"
            Next
            ' The named entries run from 163 to 170: over- and under-voltage for battery banks 1
            ' and 2, then the charging over-current, charge-time and charge-fault shutdowns, and
            ' the two-bank fault at 170.
            GetActionName(i + 3) = "1#电池组过压报警停机"
            GetActionName(i + 4) = "1#电池组欠压报警停机"
            GetActionName(i + 5) = "2#电池组过压报警停机"
            GetActionName(i + 6) = "2#电池组欠压报警停机"
            GetActionName(i + 7) = "充电过流停机"
            GetActionName(i + 8) = "充电时间到报警停机"
            GetActionName(i + 9) = "充电故障报警停机"
            GetActionName(i + 10) = "双蓄电池组故障"
            ' This loop runs after offsets 3 to 10 are named. A reserved member sharing one of
            ' those offsets would replace the name with the reserved text.
            For n As Integer = 2 To 6
                ' The keys here are 保留2 to 保留6, five in all. Together with the three display
                ' members that makes eight writes, one for each offset not named by the fixed
                ' lines above.
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong12), newValue))) = "保留"
            Next


            i += 16
            ' Block 176 to 191 holds trip-and-stop bits: offsets 0 to 3, seven input members and
            ' offsets 11 to 15.
            GetActionName(i + 0) = "过流跳闸停机"

            ' 维护时间到 at 176 + 1 = 177 is the same text as 241 and 481. The block index, not the
            ' text, shows whether a bit is a trip-and-stop, trip-without-stop or indication bit.
            GetActionName(i + 1) = "维护时间到"
            GetActionName(i + 2) = "逆功率跳闸停机"
            GetActionName(i + 3) = "过功率跳闸停机"
            For n As Integer = 1 To 7
                ' Fixed offsets 0 to 3 and 11 to 15 leave offsets 4 to 10 for the seven Jiankong13
                ' members. As in block 112 to 127, the key itself is stored as the display text.
                Dim newValue As String = "输入口" & n & "跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong13), newValue))) = newValue
            Next
            ' Indices 187 to 191 are reserved.
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 192 to 207: again 4 × 4 expansion-input members fill the whole block.
            For m As Integer = 1 To 4
                ' The keys end in 跳闸停机, not in 报警停机 as in block 128 to 143, and they are parsed in
                ' JianKong14. A member name copied from JianKong10 would not parse here.
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "跳闸停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong14), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 208 to 223 has the same shape as 144 to 159, using the trip-stop member names
            ' of JianKong15.
            GetActionName(i + 0) = "GSM通信失败"
            ' Index 208 repeats the GSM text of 144. The fourteen JianKong15 members built below
            ' must take offsets 1 to 14, that is indices 209 to 222.
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong15), newValue))) = "保留"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong15), newValue))) = "保留"
            Next
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 224 to 239: three display members, reserved members 1 to 8, offsets 11 and 12,
            ' then reserved members 11 to 13 make 16.
            For n As Integer = 2 To 4
                ' Jiankong16 receives fourteen keys in this block: display modules 2 to 4,
                ' reserved 1 to 8 and reserved 11 to 13. Around the named offsets 11 and 12 these
                ' must take offsets 0 to 10 and 13 to 15.
                Dim newValue As String = "扩展显示模块" & n & "通信失败跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong16), newValue))) = "保留"
            Next
            For n As Integer = 1 To 8
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong16), newValue))) = "保留"
            Next
            ' Worked index: the charge names land at 224 + 11 = 235 and 224 + 12 = 236. Block 288
            ' to 303 places its charge names at 298 and 299 instead.
            GetActionName(i + 11) = "充电过流跳闸停机"
            GetActionName(i + 12) = "充电时间到跳闸停机"
            ' This loop comes after offsets 11 and 12 are named, so an overlapping reserved member
            ' would overwrite the charge names.
            For n As Integer = 11 To 13
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong16), newValue))) = "保留"
            Next

            i += 16
            ' Block 240 to 255 holds trip-without-stop bits, laid out like 176 to 191.
            GetActionName(i + 0) = "过流跳闸不停机"

            ' Index 241 repeats the maintenance text of 177. Offsets 2 and 3 here read 逆功率 and
            ' 过功率, without the 跳闸停机 suffix used at 178 and 179.
            GetActionName(i + 1) = "维护时间到"
            GetActionName(i + 2) = "逆功率"
            GetActionName(i + 3) = "过功率"
            For n As Integer = 1 To 7
                ' The keys end in 跳闸不停机 and are parsed in JianKong17. With n = 7 both the key and
                ' the stored text are 输入口7跳闸不停机.
                Dim newValue As String = "输入口" & n & "跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong17), newValue))) = newValue
            Next
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 256 to 271: 4 × 4 expansion-input members.
            For m As Integer = 1 To 4
                For n As Integer = 1 To 4
                    ' i is 256. The keys end in 跳闸不停机 and are parsed in JianKong18, matching the
                    ' trip-without-stop family of 240 to 255.
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "跳闸不停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong18), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 272 to 287 is laid out like 208 to 223, with JianKong19 member names.
            GetActionName(i + 0) = "GSM通信失败"
            ' The keys end in 通信失败跳闸不停机 and are parsed in Jiankong19. Index 272 repeats the GSM
            ' text once more.
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong19), newValue))) = "保留"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong19), newValue))) = "保留"
            Next
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 288 to 303. Here the charge bits sit at offsets 10 and 11, not 11 and 12 as in
            ' 224 to 239: seven reserved members come first and four come after. The two trip
            ' blocks are therefore not interchangeable.
            For n As Integer = 2 To 4
                ' Fourteen JianKong20 keys fill this block: display modules 2 to 4, reserved 1 to
                ' 7 and reserved 10 to 13. Keys 保留8 and 保留9 are not used, and around the fixed
                ' offsets 10 and 11 the members must take offsets 0 to 9 and 12 to 15.
                Dim newValue As String = "扩展显示模块" & n & "通信失败跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong20), newValue))) = "保留"
            Next
            For n As Integer = 1 To 7
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong20), newValue))) = "保留"
            Next
            ' Worked index: charge over-current lands at 288 + 10 = 298 and charge time at 299.
            GetActionName(i + 10) = "充电过流跳闸不停机"
            GetActionName(i + 11) = "充电时间到跳闸不停机"
            ' As in block 224 to 239, this loop runs after the named charge offsets and would
            ' overwrite them on overlap.
            For n As Integer = 10 To 13
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong20), newValue))) = "保留"
            Next

            '警告状态
            i += 16
            ' Block 304 to 319 holds the warning bits, all 16 offsets named.
            GetActionName(i + 0) = "超速警告"
            ' i is 304, so 超速警告 is index 304 and ECU警告 index 319. The warning block has no enum
            ' lookups, so its sixteen names depend on no member values.
            GetActionName(i + 1) = "欠速警告"
            GetActionName(i + 2) = "速度信号丢失"
            GetActionName(i + 3) = "发电过频警告"
            GetActionName(i + 4) = "发电欠频警告"
            GetActionName(i + 5) = "发电过压警告"
            GetActionName(i + 6) = "发电欠压警告"
            GetActionName(i + 7) = "过流"
            GetActionName(i + 8) = "停机失败警告"
            GetActionName(i + 9) = "充电失败警告"
            GetActionName(i + 10) = "电池过压警告"
            GetActionName(i + 11) = "电池欠压警告"
            GetActionName(i + 12) = "维护时间到警告"
            GetActionName(i + 13) = "逆功率警告"
            GetActionName(i + 14) = "过功率警告"
            GetActionName(i + 15) = "ECU警告"

            i += 16
            ' Block 320 to 335. Offsets 3 to 6 depend on the model in InitValue(0). For HGM7210
            ' and HGM7220 they carry after-treatment names (index 323 is DPF regenerating); for
            ' every other model they are reserved.
            GetActionName(i + 0) = "发电缺相警告"
            ' Indices 320 to 322 hold the generator phase-loss, reverse-phase and battery-fault
            ' warnings. These are written the same way for every model, before the model test.
            GetActionName(i + 1) = "发电逆相序警告"
            GetActionName(i + 2) = "电池故障警告"
            ' The same model test appears again for block 432 to 447 and in the English branch. A
            ' model that shares these bits must be added in all four places.
            If InitValue(0) = "HGM7210" Or InitValue(0) = "HGM7220" Then
                GetActionName(i + 3) = "DPF正在再生"
                GetActionName(i + 4) = "DPF再生禁止"
                GetActionName(i + 5) = "HEST排温高"
                GetActionName(i + 6) = "DWS"
            Else
                GetActionName(i + 3) = "保留"
                GetActionName(i + 4) = "保留"
                GetActionName(i + 5) = "保留"
                GetActionName(i + 6) = "保留"
            End If
            ' From offset 7 on, the block no longer depends on the model. Switch failure is at
            ' 327, the temperature group at 328 to 330 and the oil-pressure group at 332 to 334,
            ' with 331 and 335 reserved.
            GetActionName(i + 7) = "开关转换失败"
            GetActionName(i + 8) = "温度传感器开路"
            GetActionName(i + 9) = "温度高警告"
            GetActionName(i + 10) = "温度低警告"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "油压传感器开路"
            GetActionName(i + 13) = "油压高警告"
            GetActionName(i + 14) = "油压低警告"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 336 to 351 mirrors the level and sensor layout of 48 to 63, for warnings.
            GetActionName(i + 0) = "液位传感器开路"
            ' With i = 336, the level warnings take 336 to 338, programmable sensor 1 takes 340 to
            ' 342 and sensor 2 takes 344 to 346. These match block 48 to 63 offset for offset.
            GetActionName(i + 1) = "液位高警告"
            GetActionName(i + 2) = "液位低警告"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "可编程1开路"
            GetActionName(i + 5) = "可编程1高警告"
            GetActionName(i + 6) = "可编程1低警告"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "可编程2开路"
            GetActionName(i + 9) = "可编程2高警告"
            GetActionName(i + 10) = "可编程2低警告"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Blocks 352 to 415 (four blocks) are reserved at every offset.
            GetActionName(i + 0) = "保留"
            ' i is 352. This block and the next three take indices 352 to 415, and none of them
            ' uses an enum.
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Indices 368 to 383.
            GetActionName(i + 0) = "保留"
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Indices 384 to 399.
            GetActionName(i + 0) = "保留"
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Indices 400 to 415. The next step brings i to 416.
            GetActionName(i + 0) = "保留"
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "保留"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 416 to 431 is laid out like 144 to 159, for warnings, with JianKong28 member
            ' names.
            GetActionName(i + 0) = "GSM通信失败警告"
            ' Index 416 holds GSM通信失败警告. The JianKong28 input-module and output-module members
            ' must take offsets 1 to 14, indices 417 to 430, with 431 set to reserved below.
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong28), newValue))) = "保留"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong28), newValue))) = "保留"
            Next
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 432 to 447. Three display members fill the low offsets. Both model branches
            ' below must cover offsets 3 to 15, or those entries stay Nothing, since the array was
            ' just cleared.
            For n As Integer = 2 To 4
                ' For HGM7210 and HGM7220 the three display members must take offsets 0 to 2,
                ' since 3 to 15 are named. For other models they share offsets 0 to 2 and 13 to 15
                ' with the three reserved members parsed in the Else branch.
                Dim newValue As String = "扩展显示模块" & n & "通信失败警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong29), newValue))) = "保留"
            Next
            ' The HGM7210/HGM7220 branch names offsets 3 to 15 (13 entries). The other branch
            ' names 3 to 12 and leaves three reserved members, which also makes 13.
            If InitValue(0) = "HGM7210" Or InitValue(0) = "HGM7220" Then
                ' Index 432 + 3 = 435 is the first after-treatment name. Offsets 6 and 11, at
                ' indices 438 and 443, carry the same text 需进行驻车再生, so that text does not point to
                ' a single bit.
                GetActionName(i + 3) = "需要再生"
                GetActionName(i + 4) = "需要服务站再生"
                GetActionName(i + 5) = "再生中"
                GetActionName(i + 6) = "需进行驻车再生"
                GetActionName(i + 7) = "有发动机故障"
                GetActionName(i + 8) = "即将激活严重限制"
                GetActionName(i + 9) = "油中含水"
                GetActionName(i + 10) = "需服务再生"
                GetActionName(i + 11) = "需进行驻车再生"
                GetActionName(i + 12) = "尿素液位低警告"
                GetActionName(i + 13) = "再生中禁止合闸带载"
                GetActionName(i + 14) = "需在水温>50度下再生"
                GetActionName(i + 15) = "后处理排温高"
            Else
                ' In this branch the battery-bank names take 435 to 444 in order: over- and
                ' under-voltage for banks 1 and 2, charge over-current, charge time, then close
                ' and open failures for banks 1 and 2.
                GetActionName(i + 3) = "1#电池组过压警告"
                GetActionName(i + 4) = "1#电池组欠压警告"
                GetActionName(i + 5) = "2#电池组过压警告"
                GetActionName(i + 6) = "2#电池组欠压警告"
                GetActionName(i + 7) = "充电过流警告"
                GetActionName(i + 8) = "充电时间到警告"
                GetActionName(i + 9) = "1#电池组合闸失败警告"
                GetActionName(i + 10) = "1#电池组分闸失败警告"
                GetActionName(i + 11) = "2#电池组合闸失败警告"
                GetActionName(i + 12) = "2#电池组分闸失败警告"
                ' These reserved members of JianKong29 are looked up only for models other than
                ' HGM7210 and HGM7220. A bad member name here therefore throws only for those
                ' other models.
                For n As Integer = 1 To 3
                    Dim newValue As String = "保留" & n.ToString
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong29), newValue))) = "保留"
                Next
            End If

            i += 16
            ' Block 448 to 463: seven input members, offsets 7 to 11 and four reserved members
            ' make 16.
            For n As Integer = 1 To 7
                ' The keys end in 警告 and are parsed in JianKong30. With n = 3 the stored text is
                ' 输入口3警告, the same string as the key.
                Dim newValue As String = "输入口" & n & "警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong30), newValue))) = newValue
            Next
            ' Fixed offsets 7 to 11 leave offsets 0 to 6 for the seven input members and offsets
            ' 12 to 15 for the four reserved members parsed after them.
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            ' Offsets 7 to 11 already hold 保留. A reserved member valued in that range would change
            ' no text, but one of offsets 12 to 15 would then stay Nothing.
            For n As Integer = 1 To 4
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong30), newValue))) = "保留"
            Next

            i += 16
            ' Block 464 to 479: 4 × 4 expansion-input warning members.
            For m As Integer = 1 To 4
                For n As Integer = 1 To 4
                    ' i is 464. The keys end in 警告 and are parsed in JianKong31. The sixteen
                    ' iterations fill the block only if every member value is distinct and lies in
                    ' 0 to 15.
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "警告"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong31), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 480 to 495: offsets 0 to 3, four input-module members and eight output-module
            ' members. Output modules run 1 to 8 here, not 1 to 10, because 4 + 4 + 8 already
            ' makes 16.
            GetActionName(i + 0) = "禁止报警停机"
            ' 维护时间到 at 481 and GSM通信失败 at 483 repeat texts found elsewhere: the maintenance text
            ' also sits at 177 and 241, and the GSM text at 144, 208 and 272.
            GetActionName(i + 1) = "维护时间到"
            GetActionName(i + 2) = "在不开机时间内"
            GetActionName(i + 3) = "GSM通信失败"
            ' The twelve JianKong32 members must take offsets 4 to 15, indices 484 to 495. No
            ' fixed write follows the loops, so nothing in this block is written after them.
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败指示"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong32), newValue))) = "保留"
            Next
            For n As Integer = 1 To 8
                Dim newValue As String = "扩展输出模块" & n & "通信失败指示"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong32), newValue))) = "保留"
            Next

            i += 16
            ' Block 496 to 511 holds indication bits. Offsets 8 and 9 stay reserved between the
            ' auto-mode and selective-configuration entries.
            GetActionName(i + 0) = "保留"
            ' i is 496. Only offsets 6, 7 and 10 to 15 are named, at indices 502, 503 and 506 to
            ' 511.
            GetActionName(i + 1) = "保留"
            GetActionName(i + 2) = "保留"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "保留"
            GetActionName(i + 5) = "保留"
            GetActionName(i + 6) = "自动模式输入"
            GetActionName(i + 7) = "自动模式失效"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "选择性配置1"
            GetActionName(i + 11) = "选择性配置2"
            GetActionName(i + 12) = "选择性配置3"
            GetActionName(i + 13) = "过流指示"
            GetActionName(i + 14) = "逆功率指示"
            GetActionName(i + 15) = "过功率指示"

            i += 16
            ' Block 512 to 527: seven input members, offsets 7 to 11, offset 12 and three reserved
            ' members make 16.
            For n As Integer = 1 To 7
                ' The keys end in 指示 and are parsed in JianKong34. Fixed offsets 7 to 12 leave
                ' offsets 0 to 6 for the seven input members and 13 to 15 for the three reserved
                ' members.
                Dim newValue As String = "输入口" & n & "指示"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong34), newValue))) = newValue
            Next
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            ' Charge over-current indication sits at 512 + 12 = 524. It is written before the
            ' reserved loop, so a JianKong34 reserved member valued 12 would replace it with 保留.
            GetActionName(i + 12) = "充电过流指示"
            For n As Integer = 1 To 3
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong34), newValue))) = "保留"
            Next

            i += 16
            ' Block 528 to 543. Offsets 0 to 7 are named. Only expansion input modules 3 and 4
            ' appear here (2 × 4 members), which make up the other 8.
            GetActionName(i + 0) = "市电正常"
            ' 市电正常 is written at 528 and again at 672, and 市电异常 at 529 and again at 688. Each pair
            ' is two bits that share one display text.
            GetActionName(i + 1) = "市电异常"
            GetActionName(i + 2) = "发电机开机"
            GetActionName(i + 3) = "发电机停机"
            GetActionName(i + 4) = "市电带载"
            GetActionName(i + 5) = "发电带载"
            ' Index 534 has the same text as index 9.
            GetActionName(i + 6) = "系统在自动模式"
            GetActionName(i + 7) = "系统不在自动模式"
            ' Only modules 3 and 4 are looked up, so the 指示 keys for modules 1 and 2 are never
            ' parsed in this block. The eight JianKong35 members must take offsets 8 to 15,
            ' indices 536 to 543.
            For m As Integer = 3 To 4
                For n As Integer = 1 To 4
                    Dim newValue As String = "扩展输入模块" & m & "输入口" & n & "指示"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong35), newValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 544 to 559: offset 0 for the emergency input, seven input members, then
            ' offsets 8 to 15.
            GetActionName(i + 0) = "紧急输入口状态"
            ' The keys end in 状态 and are parsed in JianKong36. The seven members must take offsets
            ' 1 to 7, between the emergency-input entry at 544 and the reserved 552 to 559.
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "状态"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong36), newValue))) = newValue
            Next
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Block 560 to 575: 4 × 4 expansion-input state members.
            For m As Integer = 1 To 4
                ' i is 560. The keys end in 状态 and are parsed in JianKong37, and every entry gets
                ' the reserved text.
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong37), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 576 to 591: two relay bits, six programmable-output members and offsets 8 to
            ' 15.
            GetActionName(i + 0) = "燃油继电器输出状态"
            ' The fuel relay is at 576 and the start relay at 577. The six programmable outputs
            ' parsed in JianKong38 must fill 578 to 583 for the block to be complete.
            GetActionName(i + 1) = "起动继电器输出状态"
            ' With n = 2 both the key and the stored text are 可编程输出口2状态.
            For n As Integer = 1 To 6
                Dim newValue As String = "可编程输出口" & n & "状态"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong38), newValue))) = newValue
            Next
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i += 16
            ' Blocks 592 to 671 hold the output states of expansion output modules 1 to 10: two
            ' modules of eight outputs per block, in JianKong39 to JianKong43. Each module range
            ' must stay paired with the enum that holds its members.
            For m As Integer = 1 To 2
                ' Each expansion-output block takes sixteen keys, two modules times eight outputs.
                ' For m = 1 and n = 8 the key is 扩展输出模块1输出口8状态.
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong39), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' i is 608; modules 3 and 4 are parsed in JianKong40.
            For m As Integer = 3 To 4
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong40), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' i is 624; modules 5 and 6 are parsed in JianKong41.
            For m As Integer = 5 To 6
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong41), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' i is 640; modules 7 and 8 are parsed in JianKong42.
            For m As Integer = 7 To 8
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong42), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' i is 656; modules 9 and 10 are parsed in JianKong43, in the last expansion-output
            ' block.
            For m As Integer = 9 To 10
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong43), NewValue))) = "保留"
                Next
            Next

            i += 16
            ' Block 672 to 687: offsets 0 to 11 named, then four reserved members.
            GetActionName(i + 0) = "市电正常"
            ' With i = 672, mains normal and mains breaker closed sit at 672 and 673, generator
            ' normal and closed at 674 and 675, LEDs 1 to 4 at 676 to 679, and the battery-bank
            ' charge and load entries at 680 to 683.
            GetActionName(i + 1) = "市电合闸"
            GetActionName(i + 2) = "发电正常"
            GetActionName(i + 3) = "发电合闸"
            GetActionName(i + 4) = "可编程LED1状态"
            GetActionName(i + 5) = "可编程LED2状态"
            GetActionName(i + 6) = "可编程LED3状态"
            GetActionName(i + 7) = "可编程LED4状态"
            GetActionName(i + 8) = "1#电池组充电"
            GetActionName(i + 9) = "1#电池组带载"
            GetActionName(i + 10) = "2#电池组充电"
            GetActionName(i + 11) = "2#电池组带载"
            ' The four JianKong44 reserved members must take offsets 12 to 15, indices 684 to 687.
            For n As Integer = 1 To 4
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong44), newValue))) = "保留"
            Next

            i += 16
            ' Block 688 to 703 is the last block written: offsets 0 to 6, six reserved members,
            ' then offsets 13 to 15.
            GetActionName(i + 0) = "市电异常"
            ' With i = 688, the mains abnormal, over- and under-voltage, over- and
            ' under-frequency, phase-loss and reverse-phase entries take 688 to 694.
            GetActionName(i + 1) = "市电过压"
            GetActionName(i + 2) = "市电欠压"
            GetActionName(i + 3) = "市电过频"
            GetActionName(i + 4) = "市电欠频"
            GetActionName(i + 5) = "市电缺相"
            GetActionName(i + 6) = "市电逆相序"
            ' The six JianKong45 members must take offsets 7 to 12, indices 695 to 700, between
            ' the mains names and the battery names at 701 and 702.
            For n As Integer = 1 To 6
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong45), newValue))) = "保留"
            Next
            GetActionName(i + 13) = "1#电池组异常"
            GetActionName(i + 14) = "2#电池组异常"
            ' Index 703 is the top of the written range. It receives the text 保留7 rather than the
            ' plain 保留 used at the other reserved offsets.
            GetActionName(i + 15) = "保留7"
        ElseIf InitValue(1) = 1 Then

            ' The English table repeats every Chinese block at the same offsets. The Enum.Parse
            ' keys stay in Chinese because they are enum member names, not display text; only the
            ' assigned values change language.
            GetActionName(0) = "Common Alarm"
            ' These are the same indices 0 to 15 as in the Chinese block. The mode names are again
            ' at 8 to 11, so auto mode is index 9 in either language.
            GetActionName(1) = "Common Shutdown Alarm"
            GetActionName(2) = "Common Warn Alarm"
            GetActionName(3) = "Common Trip Warn"
            GetActionName(4) = "Common trip not stop"
            GetActionName(5) = "Common trip and  Common shutdown  alarm"
            GetActionName(6) = "Reserved"
            GetActionName(7) = "Reserved"
            GetActionName(8) = "System In Test Mode"
            GetActionName(9) = "System In Auto Mode"
            GetActionName(10) = "System In Manual Mode"
            GetActionName(11) = "System In Stop Mode"
            GetActionName(12) = "Reserved"
            GetActionName(13) = "Reserved"
            GetActionName(14) = "Reserved"
            GetActionName(15) = "Reserved"
            '停机报警
            i = 16
            ' i restarts at 16 here, as in the Chinese branch, so the block starts match.
            GetActionName(i + 0) = "Emergency Stop"
            ' Worked index: Emergency Stop is at 16 and OP Low at 31, the same indices as 紧急停机报警
            ' and 油压低输入报警停机.
            GetActionName(i + 1) = "Over Speed"
            GetActionName(i + 2) = "Under Speed"
            GetActionName(i + 3) = "Loss Of Speed"
            GetActionName(i + 4) = "Gens Over freq"
            GetActionName(i + 5) = "Gens low freq"
            GetActionName(i + 6) = "Gens over volt"
            GetActionName(i + 7) = "Gens low volt"
            GetActionName(i + 8) = "Start failure"
            GetActionName(i + 9) = "Over current"
            GetActionName(i + 10) = "Maintenance"
            GetActionName(i + 11) = "ECU shutdown"
            GetActionName(i + 12) = "Reverse power"
            GetActionName(i + 13) = "Over power"
            GetActionName(i + 14) = "High Temp"
            GetActionName(i + 15) = "OP Low"

            i += 16
            ' i is 32 here, so ECU Com Fail Shutdown is index 32.
            GetActionName(i + 0) = "ECU Com Fail Shutdown"
            ' Same lookup into JianKong3 as the Chinese branch. The key must stay the member name,
            ' so it is not translated.
            For n As Integer = 2 To 8
                ' The key is built exactly as in the Chinese branch, 保留2 to 保留8, so both branches
                ' put the reserved text at the same indices.
                Dim str As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong3), str))) = "Reserved"
            Next
            ' The temperature group is at 40 to 42 and the oil-pressure group at 44 to 46, with 43
            ' and 47 reserved.
            GetActionName(i + 8) = "Temp Sensor Open"
            GetActionName(i + 9) = "High Temp Shutdown"
            GetActionName(i + 10) = "Low Temp Shutdown"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Oil Pressure open"
            GetActionName(i + 13) = "High OP Shutdown"
            GetActionName(i + 14) = "Low OP Shutdown"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' With i = 48, the level entries take 48 to 50, Sensor1 takes 52 to 54 and Sensor2
            ' takes 56 to 58. Indices 51, 55 and 59 to 63 are reserved.
            GetActionName(i + 0) = "Level Open"
            GetActionName(i + 1) = "High Level Shutdown"
            GetActionName(i + 2) = "Low Level Shutdown"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Sensor1 Open"
            GetActionName(i + 5) = "High Sensor1 Shutdown"
            GetActionName(i + 6) = "Low Sensor1 Shutdown"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Sensor2 Open"
            GetActionName(i + 9) = "High Sensor2 Shutdown"
            GetActionName(i + 10) = "Low Sensor2  Shutdown"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 64. This block and the next two cover 64 to 111 with Reserved and use no enum.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Indices 80 to 95.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Indices 96 to 111.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 112. The lookup key stays 输入口n停机 while the stored text is English, so the key
            ' and the value are built separately here, where the Chinese branch uses one string
            ' for both.
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "停机"
                ' The display text is joined with & and no spaces are added, so n = 3 gives "Aux
                ' Input3Shutdown".
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong9), newValue))) = "Aux Input" & n & "Shutdown"
            Next
            ' Indices 119 to 127.
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Block 128 to 143 uses the same Chinese member names as its Chinese counterpart, all
            ' shown as reserved.
            For m As Integer = 1 To 4
                ' The keys end in 报警停机 and are parsed in JianKong10; every parsed member gets
                ' Reserved.
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "报警停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong10), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' Index 144 reads GSM Com failure Shutdown. Indices 208 and 272 read GSM Com failure,
            ' 416 reads GSM Com Failure Warn and 483 reads GSM Com Fail.
            GetActionName(i + 0) = "GSM Com failure Shutdown"
            ' The Jiankong11 input-module and output-module members must take offsets 1 to 14, as
            ' in the Chinese block, between the fixed offsets 0 and 15.
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败报警停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong11), newValue))) = "Reserved"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败报警停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong11), newValue))) = "Reserved"
            Next
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 160. The display and reserved Jiankong12 members fill the same offsets as in
            ' Chinese, around the battery and charge names at 163 to 170.
            For n As Integer = 2 To 4
                Dim newValue As String = "扩展显示模块" & n & "通信失败报警停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong12), newValue))) = "Reserved"
            Next
            ' The 1# and 2# prefixes number the two battery banks, matching the 1# and 2# in the
            ' Chinese texts at the same indices 163 to 166.
            GetActionName(i + 3) = "1#Acc. OV ShutDown"
            GetActionName(i + 4) = "1#Acc. UV ShutDown"
            GetActionName(i + 5) = "2#Acc. OV ShutDown"
            GetActionName(i + 6) = "2#Acc. UV ShutDown"
            GetActionName(i + 7) = "Charge OC ShutDown"
            GetActionName(i + 8) = "Charge Over Time"
            GetActionName(i + 9) = "Charge Fault"
            GetActionName(i + 10) = "Two Acc.Fault SD"
            For n As Integer = 2 To 6
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong12), newValue))) = "Reserved"
            Next

            i += 16
            ' i is 176. In this branch these four texts are identical to those written at 240 to
            ' 243, so in English only the index separates trip-and-stop from trip-without-stop.
            GetActionName(i + 0) = "Over current"

            GetActionName(i + 1) = "Maintenance"
            GetActionName(i + 2) = "Reverse power"
            GetActionName(i + 3) = "Over power"
            ' Seven Jiankong13 members, keyed by the Chinese names ending in 跳闸停机, must take
            ' offsets 4 to 10, indices 180 to 186.
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "跳闸停机"
                ' For n = 2 this gives "Input2trip stop"; the key is still the Chinese member name
                ' of Jiankong13.
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong13), newValue))) = "Input" & n & "trip stop"
            Next
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 192; the keys are parsed in JianKong14, exactly as in the Chinese branch.
            For m As Integer = 1 To 4
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "跳闸停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong14), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 208; offset 0 reads GSM Com failure, the same text as index 272.
            GetActionName(i + 0) = "GSM Com failure"
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong15), newValue))) = "Reserved"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong15), newValue))) = "Reserved"
            Next
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 224; the display members 2 to 4 are parsed first.
            For n As Integer = 2 To 4
                Dim newValue As String = "扩展显示模块" & n & "通信失败跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong16), newValue))) = "Reserved"
            Next

            ' Reserved 1 to 8 are written first, then the fixed charge names at 235 and 236, then
            ' reserved 11 to 13. This is the same order as in Chinese, so any overlap resolves the
            ' same way in both languages.
            For n As Integer = 1 To 8
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong16), newValue))) = "Reserved"
            Next
            GetActionName(i + 11) = "Charge OC"
            GetActionName(i + 12) = "Charge Over Time"
            For n As Integer = 11 To 13
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong16), newValue))) = "Reserved"
            Next

            i += 16
            ' i is 240; the text at 240 to 243 matches 176 to 179 exactly.
            GetActionName(i + 0) = "Over current"

            GetActionName(i + 1) = "Maintenance"
            GetActionName(i + 2) = "Reverse power"
            GetActionName(i + 3) = "Over power"
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "跳闸不停机"
                ' For n = 2 this gives "Input2trip not stop".
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong17), newValue))) = "Input" & n & "trip not stop"
            Next
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 256; the keys are parsed in JianKong18.
            For m As Integer = 1 To 4
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "跳闸不停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong18), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 272; the fourteen Jiankong19 members must take offsets 1 to 14.
            GetActionName(i + 0) = "GSM Com failure"
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong19), newValue))) = "Reserved"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.Jiankong19), newValue))) = "Reserved"
            Next
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 288. The display, reserved 1 to 7 and reserved 10 to 13 members fill the same
            ' offsets as in the Chinese block.
            For n As Integer = 2 To 4
                Dim newValue As String = "扩展显示模块" & n & "通信失败跳闸不停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong20), newValue))) = "Reserved"
            Next
            For n As Integer = 1 To 7
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong20), newValue))) = "Reserved"
            Next
            ' As in the Chinese block 288 to 303, the charge names sit at offsets 10 and 11 here.
            GetActionName(i + 10) = "Charge OC"
            GetActionName(i + 11) = "Charge Over Time"
            For n As Integer = 10 To 13
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong20), newValue))) = "Reserved"
            Next

            '警告状态
            i += 16
            ' Block 304 to 319 holds the warning names, in the same order as the Chinese block.
            GetActionName(i + 0) = "Over Speed"
            ' Over Speed is index 304 and ECU Warn index 319.
            GetActionName(i + 1) = "Under Speed"
            ' Loss Of Speed at 306 is the same text as index 19 in this branch.
            GetActionName(i + 2) = "Loss Of Speed"
            GetActionName(i + 3) = "Gens Over Freq"
            GetActionName(i + 4) = "Gens Under Freq"
            GetActionName(i + 5) = "Gens Over Volt"
            GetActionName(i + 6) = "Gens Under Volt"
            GetActionName(i + 7) = "Over Current"
            GetActionName(i + 8) = "Failed To Stop"
            GetActionName(i + 9) = "Charge Alt fail"
            GetActionName(i + 10) = "Battery Hight Volt"
            GetActionName(i + 11) = "Battery Low Volt"
            GetActionName(i + 12) = "MaintenanceOver Time"
            GetActionName(i + 13) = "Reverse Power"
            GetActionName(i + 14) = "Over Power"
            GetActionName(i + 15) = "ECU Warn"

            i += 16
            ' i is 320; offsets 0 to 2 are set the same way for every model.
            GetActionName(i + 0) = "Gens Loss Of Phase"
            GetActionName(i + 1) = "Gens Reverse Phase"
            GetActionName(i + 2) = "Battery Fault"
            ' This must list the same models as the Chinese test for block 320 to 335, or the two
            ' languages would disagree on offsets 3 to 6.
            If InitValue(0) = "HGM7210" Or InitValue(0) = "HGM7220" Then
                GetActionName(i + 3) = "DPF is regenerating"
                GetActionName(i + 4) = "DPF Inhibition"
                GetActionName(i + 5) = "HEST exhaust TEMP high"
                GetActionName(i + 6) = "DWS"
            Else
                GetActionName(i + 3) = "Reserved"
                GetActionName(i + 4) = "Reserved"
                GetActionName(i + 5) = "Reserved"
                GetActionName(i + 6) = "Reserved"
            End If
            ' Offsets 7 to 15, indices 327 to 335, do not depend on the model.
            GetActionName(i + 7) = "Switch Fail Warn"
            GetActionName(i + 8) = "Temp Sensor Open"
            GetActionName(i + 9) = "High Temp Warn"
            GetActionName(i + 10) = "Low Temp Warn"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "OP Sensor Open"
            GetActionName(i + 13) = "High OP Warn"
            GetActionName(i + 14) = "Low OP Warn"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 336; the open/high/low groups take 336 to 338, 340 to 342 and 344 to 346.
            GetActionName(i + 0) = "Level Open"
            GetActionName(i + 1) = "High Level Warn"
            GetActionName(i + 2) = "Low Level Warn"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Sensor1 Open"
            GetActionName(i + 5) = "Sensor1 High"
            GetActionName(i + 6) = "Sensor1 Low"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Sensor2 Open"
            GetActionName(i + 9) = "Sensor2 High"
            GetActionName(i + 10) = "Sensor2 Low"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 352. This and the next three blocks write Reserved to every index up to 415.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Indices 368 to 383.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Indices 384 to 399.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Indices 400 to 415.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 416; GSM Com Failure Warn is index 416.
            GetActionName(i + 0) = "GSM Com Failure Warn"
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong28), newValue))) = "Reserved"
            Next
            For n As Integer = 1 To 10
                Dim newValue As String = "扩展输出模块" & n & "通信失败警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong28), newValue))) = "Reserved"
            Next
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 432; the three display members are parsed before the model test, for every
            ' model.
            For n As Integer = 2 To 4
                Dim newValue As String = "扩展显示模块" & n & "通信失败警告"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong29), newValue))) = "Reserved"
            Next
            ' Must match the Chinese model test for block 432 to 447. Both branches cover offsets
            ' 3 to 15.
            If InitValue(0) = "HGM7210" Or InitValue(0) = "HGM7220" Then
                ' Need Regen is at 435. In English, Service Regen is written at both 436 and 442,
                ' and Parking Regen at both 438 and 443.
                GetActionName(i + 3) = "Need Regen"
                GetActionName(i + 4) = "Service Regen"
                GetActionName(i + 5) = "Regeneration"
                GetActionName(i + 6) = "Parking Regen"
                GetActionName(i + 7) = "SYS"
                GetActionName(i + 8) = "Imminent Strict Limit"
                GetActionName(i + 9) = "Water in fuel"
                GetActionName(i + 10) = "Service Regen"
                GetActionName(i + 11) = "Parking Regen"
                GetActionName(i + 12) = "Urea tank level low"
                GetActionName(i + 13) = "Do not close Regen"
                GetActionName(i + 14) = "Regen at temp > 50"
                GetActionName(i + 15) = "Regen exhaust high"
            Else
                ' The battery-bank names take 435 to 444, in the same order as the Chinese Else
                ' branch.
                GetActionName(i + 3) = "1#Acc OV Warn"
                GetActionName(i + 4) = "1#Acc UV Warn"
                GetActionName(i + 5) = "2#Acc OV Warn"
                GetActionName(i + 6) = "2#Acc UV Warn"
                GetActionName(i + 7) = "Charge OC  Warn"
                GetActionName(i + 8) = "Charge Over Time"
                GetActionName(i + 9) = "1#Acc. Failed Close"
                GetActionName(i + 10) = "1#Acc. Failed Open"
                GetActionName(i + 11) = "2#Acc. Failed Close"
                GetActionName(i + 12) = "2#Acc. Failed Open"
                ' As in Chinese, these reserved members are parsed only for models other than
                ' HGM7210 and HGM7220.
                For n As Integer = 1 To 3
                    Dim newValue As String = "保留" & n.ToString
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong29), newValue))) = "Reserved"
                Next
            End If

            i += 16
            ' i is 448; the keys ending in 警告 are parsed in JianKong30.
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "警告"
                ' For n = 1 this gives "Input1 Warn".
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong30), newValue))) = "Input" & n & " Warn"
            Next
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            For n As Integer = 1 To 4
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong30), newValue))) = "Reserved"
            Next

            i += 16
            ' i is 464; sixteen JianKong31 keys, all shown as Reserved.
            For m As Integer = 1 To 4
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "警告"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong31), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 480, so Inhibit Alarm Stop is at 480 and GSM Com Fail at 483.
            GetActionName(i + 0) = "Inhibit Alarm Stop"
            GetActionName(i + 1) = "Maintenance Over Time"
            GetActionName(i + 2) = "During Inhibit Start"
            GetActionName(i + 3) = "GSM Com Fail"
            For n As Integer = 1 To 4
                Dim newValue As String = "扩展输入模块" & n & "通信失败指示"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong32), newValue))) = "Reserved"
            Next
            ' Output modules 1 to 8 only, as in the Chinese block, since 4 + 4 + 8 fills the 16
            ' offsets.
            For n As Integer = 1 To 8
                Dim newValue As String = "扩展输出模块" & n & "通信失败指示"
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong32), newValue))) = "Reserved"
            Next

            i += 16
            ' i is 496; the named offsets 6, 7 and 10 to 15 match the Chinese block.
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Auto Mode Lock"
            GetActionName(i + 7) = "Auto Mode invalid."
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Alternative 1"
            GetActionName(i + 11) = "Alternative 2"
            GetActionName(i + 12) = "Alternative 3"
            GetActionName(i + 13) = "Over Current"
            GetActionName(i + 14) = "Reverse Power"
            GetActionName(i + 15) = "Over Power"

            i += 16
            ' i is 512. Seven JianKong34 input members, the fixed 7 to 12 and three reserved
            ' members fill the block.
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "指示"
                ' For n = 5 this gives "Aux Input5Active".
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong34), newValue))) = "Aux Input" & n & "Active"
            Next
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Charge OC"
            For n As Integer = 1 To 3
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong34), newValue))) = "Reserved"
            Next

            i += 16
            ' i is 528. Mains OK is also the text at 672, and Mains Abnormal is also the text at
            ' 688.
            GetActionName(i + 0) = "Mains OK"
            GetActionName(i + 1) = "Mains Abnormal"
            GetActionName(i + 2) = "Generator Start"
            GetActionName(i + 3) = "Generator Stop"
            GetActionName(i + 4) = "Mains Onload"
            GetActionName(i + 5) = "Gens Onload"
            GetActionName(i + 6) = "At Auto Mode"
            GetActionName(i + 7) = "Not At Auto Mode"
            ' As in the Chinese block, only expansion input modules 3 and 4 occupy the upper half
            ' of block 528 to 543.
            For m As Integer = 3 To 4
                For n As Integer = 1 To 4
                    Dim newValue As String = "扩展输入模块" & m & "输入口" & n & "指示"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong35), newValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 544, so Emerge Stop Input State is index 544.
            GetActionName(i + 0) = "Emerge Stop Input State"
            For n As Integer = 1 To 7
                Dim newValue As String = "输入口" & n & "状态"
                ' For n = 1 this gives "Input1State".
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong36), newValue))) = "Input" & n & "State"
            Next
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' i is 560; sixteen JianKong37 keys, all shown as Reserved.
            For m As Integer = 1 To 4
                For n As Integer = 1 To 4
                    Dim NewValue As String = "扩展输入模块" & m & "输入口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong37), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 576, so the fuel relay is at 576 and the start relay at 577.
            GetActionName(i + 0) = "Fuel Relay Output State"
            GetActionName(i + 1) = "Start Relay Output State"
            For n As Integer = 1 To 6
                Dim newValue As String = "可编程输出口" & n & "状态"
                ' For n = 6 this gives "Programmable output6State".
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong38), newValue))) = "Programmable output" & n & "State"
            Next
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"

            i += 16
            ' Module ranges and enums pair up exactly as in the Chinese branch: 1 and 2 with
            ' JianKong39, through 9 and 10 with JianKong43.
            For m As Integer = 1 To 2
                ' i is 592; two modules times eight outputs make sixteen keys per block.
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong39), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 608.
            For m As Integer = 3 To 4
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong40), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 624.
            For m As Integer = 5 To 6
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong41), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 640.
            For m As Integer = 7 To 8
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong42), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 656, the last expansion-output block.
            For m As Integer = 9 To 10
                For n As Integer = 1 To 8
                    Dim NewValue As String = "扩展输出模块" & m & "输出口" & n & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong43), NewValue))) = "Reserved"
                Next
            Next

            i += 16
            ' i is 672; the names at offsets 0 to 11 follow the Chinese order.
            GetActionName(i + 0) = "Mains OK"
            GetActionName(i + 1) = "Mains Breaker Closed"
            GetActionName(i + 2) = "Gens Normal"
            GetActionName(i + 3) = "Gens Breaker Closed"
            GetActionName(i + 4) = "Programmable LED 1 State"
            GetActionName(i + 5) = "Programmable LED 2 State"
            GetActionName(i + 6) = "Programmable LED 3 State"
            GetActionName(i + 7) = "Programmable LED 4 State"
            GetActionName(i + 8) = "1#Acc. Charge"
            GetActionName(i + 9) = "1#Acc. Load"
            GetActionName(i + 10) = "2#Acc. Charge"
            GetActionName(i + 11) = "2#Acc. Load"
            For n As Integer = 1 To 4
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong44), newValue))) = "Reserved"
            Next

            i += 16
            ' i is 688. This is the last block, and it ends at index 703.
            GetActionName(i + 0) = "Mains Abnormal"
            GetActionName(i + 1) = "Mains Over Voltage"
            GetActionName(i + 2) = "Mains Under Voltage"
            GetActionName(i + 3) = "Mains Over Frequency"
            GetActionName(i + 4) = "Mains Under Frequency"
            GetActionName(i + 5) = "Mains Loss Of Phase"
            GetActionName(i + 6) = "Mains Reserve Phase"
            For n As Integer = 1 To 6
                Dim newValue As String = "保留" & n.ToString
                GetActionName(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.JianKong45), newValue))) = "Reserved"
            Next
            ' 1#Acc. Abnormal is at 701 and 2#Acc. Abnormal at 702, the same indices as the
            ' Chinese battery names.
            GetActionName(i + 13) = "1#Acc. Abnormal"
            GetActionName(i + 14) = "2#Acc. Abnormal"
            GetActionName(i + 15) = "Reserved"

        End If
    End Sub

#End Region

End Module
