''' <summary>
''' Holds two fixed tables of Short pairs, one general and one used for the HGM7110-DC variant. Rows
''' are sorted by first value, then second, and the second value never exceeds 15.
''' </summary>
Module GSM
    ''' <summary>
    ''' Fifty rows, so GetUpperBound(0) is 49; first values are 20, 21, 22, 27, 29 and 34.
    ''' </summary>
    Public GSMAction(,) As Short = New Short(,) {{20, 0}, {20, 1}, {20, 2} _
                                          , {20, 3}, {20, 4}, {20, 5} _
                                          , {20, 6}, {20, 7}, {20, 8} _
                                          , {20, 9}, {20, 10}, {20, 11} _
                                          , {20, 12}, {20, 13}, {20, 14} _
                                          , {20, 15}, {21, 0}, {21, 1 _
                                          }, {21, 7}, {21, 8}, {21, 9},
                                {21, 10}, {21, 12}, {21, 13}, {21, 14},
                                {22, 0}, {22, 1}, {22, 2}, {22, 4}, {22,
                                                      5}, {22, 6}, {22, 8}, {22, 9}, {22, 10},
                                {27, 0}, {29, 0}, {29, 1}, {29, 2}, {29,
                                                      3}, {29, 4}, {29, 5}, {29, 6}, {34, 0},
                                {34, 1}, {34, 2}, {34, 3}, {34, 4}, {34,
                                                    5}, {34, 6}, {34, 7}}
    ''' <summary>
    ''' Forty-one rows, upper bound 40; unlike GSMAction it has the 21,2 row and rows with first
    ''' value 28, omits first value 34 and leaves out several 20 and 21 rows.
    ''' </summary>
    Public GSMAction_HGM7110DC(,) As Short = New Short(,) {{20, 0}, {20, 1}, {20, 2} _
                                          , {20, 7}, {20, 8}, {20, 9}, {20, 10}, {20, 11} _
                                          , {20, 12}, {20, 15}, {21, 2}, {21, 7}, {21, 8}, {21, 9},
                                {21, 10},
                                {21, 12}, {21, 13}, {21, 14}, {22, 0}, {22, 1},
                                {22, 2},
                                {22, 4}, {22, 5}, {22, 6}, {22, 8}, {22, 9}, {22, 10},
                                {27, 0},
                                {28, 3}, {28, 4}, {28, 5}, {28, 6}, {28, 7}, {28, 8},
                                {29, 0}, {29, 1}, {29, 2}, {29, 3}, {29, 4},
                                {29, 5}, {29, 6}}

End Module
