' Counts how many single combinations a ticket entry covers, then works out the stake total from
' that count. CheckBet splits txt on "/" into legs, fills in "#" legs from AllTxt and can strip
' repeated runners. It then picks a counting rule from the pool code tps and the mode prm, which
' is KEY, BOX or a straight bet. Next it writes the cleaned legs back into txt and checks dol
' against pmu and pmb unless nat is "SE", and it may rescale dol. Last, it sets BetCount and amt.
' Option Compare Text makes =, <> and Select Case on strings case-insensitive, but .NET methods
' such as Replace, Contains and IndexOf keep their own comparison.
Option Compare Text

Partial Public Class TermA
    Inherits Form

    ''' <summary>
    ''' Every count below treats each character of a leg as one runner, through Length or
    ''' Substring(i, 1).
    ''' </summary>
    Private Sub CheckBet(ByVal skipDuplicates As Boolean)

        Dim num, num2, num3, num4 As String
        Dim i, NumCount, Iterations, X1, X2, x3, X4 As Int32
        Dim bets As Int32
        Dim trr(13) As String
        Dim tr() As String
        Dim MultRas As Boolean = False

        ' BetCount is reset first, so a call that fails before the end leaves it at zero rather
        ' than at the previous count.
        BetCount = 0

        'store numbers from TextBox into array
        For i = 1 To 13
            ' Slots past the legs actually entered stay empty strings. Their Length is 0, so any
            ' Pick product that reaches them becomes 0.
            trr(i) = ""
        Next
        ' trr has slots 0 to 13 and slot 0 is unused, so txt may hold at most thirteen legs.
        tr = txt.Split("/")
        Dim itemcntr As Int32 = tr.GetUpperBound(0)
        For i = 0 To itemcntr
            trr(i + 1) = tr(i)
            ' A "#" anywhere in a leg replaces the whole leg with an AllTxt entry. When rmx is 1
            ' every leg takes entry 1; otherwise each leg takes the entry at its own position.
            If trr(i + 1).IndexOf("#") > -1 Then
                If rmx = 1 Then
                    ' MultRas is set only when the first leg holds the "#" in a quinella or
                    ' swinger pool, and it later makes the KEY branch swap legs 1 and 2.
                    If i = 0 Then
                        Select Case tps
                            Case "QU", "QUI", "QUN", "SW", "SWG"
                                MultRas = True
                        End Select
                    End If
                    trr(i + 1) = AllTxt(1)
                Else
                    trr(i + 1) = AllTxt(i + 1)
                End If
            End If
            'removes duplicates within a betting line
            If Not skipDuplicates Then
                ' Duplicates are removed after "#" expansion, so expanded lists are cleaned as
                ' well.
                trr(i + 1) = RemoveDupes(trr(i + 1))
            End If
        Next
        ' Only the first leg decides a blank bet. When it is empty, bets and Iterations stay 0 and
        ' txt ends up empty.
        x1 = trr(1).Length

        'in case of a Blank bet
        If x1 = 0 Then
            bets = 0
        Else
            'calculate number of bets
            Select Case tps
                Case "WN", "PL", "SH", "WIN", "PLC", "SHW"
                    bets = x1
                    Iterations = 1
                Case "WPS"
                    ' WPS counts three bets per runner, so "123" gives 9. The two-way codes below
                    ' count two per runner.
                    bets = x1 * 3
                    Iterations = 1
                Case "WP", "WS", "PS"
                    bets = x1 * 2
                    Iterations = 1
                Case "QU", "QUI", "QUN", "SW", "SWG"
                    If prm = "KEY" Then
                        If MultRas Then
                            ' trr(3) is only a temporary for swapping legs 1 and 2, so the
                            ' explicit selection becomes the key and the expanded list becomes leg
                            ' 2. It is emptied again because only two legs are kept.
                            trr(3) = trr(1)
                            trr(1) = trr(2)
                            trr(2) = trr(3)
                            trr(3) = ""
                            x1 = trr(1).Length
                        End If
                        x2 = trr(2).Length

                        'if numbers in second line
                        If x2 > 0 Then
                            num2 = trr(2)

                            ' Each key runner is removed from num2 for good before counting, so an
                            ' unordered pair is counted once. Example: "12" over "1234": after
                            ' "1", "234" adds 3; after "2", "34" adds 2; bets is 5.
                            For i = 0 To x1 - 1
                                num = trr(1).Substring(i, 1)
                                num2 = num2.Replace(num, "")
                                bets += num2.Length
                            Next
                        Else
                            bets = 0
                        End If
                        Iterations = 2
                    ElseIf prm = "BOX" Then
                        ' This counts unordered pairs from n runners. n(n-1) is always even, so
                        ' the division is exact; 4 runners give 6.
                        bets = x1 * (x1 - 1) / 2
                        Iterations = 1
                    Else
                        ' A straight bet keeps only the first two runners and counts 1 only when
                        ' exactly two remain.
                        If x1 > 2 Then
                            x1 = 2
                            trr(1) = trr(1).Substring(0, 2)
                        End If
                        'return '1' if numbers only occur once
                        If x1 = 2 Then bets = 1 Else bets = 0
                        Iterations = 1
                    End If
                Case "EX", "PE", "EXA", "PER"
                    x2 = trr(2).Length
                    If prm = "KEY" Then
                        If x2 > 0 Then
                            ' This counts ordered pairs of different runners. "12" over "123"
                            ' gives 1-2, 1-3, 2-1 and 2-3, so 4.
                            For i = 0 To x1 - 1
                                num = trr(1).Substring(i, 1)

                                For j = 0 To x2 - 1
                                    num2 = trr(2).Substring(j, 1)

                                    If num <> num2 Then bets += 1
                                Next
                            Next
                        Else
                            bets = 0
                        End If
                        Iterations = 2
                    ElseIf prm = "BOX" Then
                        If x2 > 0 Then
                            For i = 0 To x1 - 1
                                num = trr(1).Substring(i, 1)

                                For j = 0 To x2 - 1
                                    num2 = trr(2).Substring(j, 1)

                                    If num <> num2 Then bets += 1
                                Next
                            Next

                            ' Next loop check number not in list.... for example 1-2-4 the 3 add 2
                            For j = 0 To x2 - 1
                                ' Runners found only in leg 2 are also placed in front of every
                                ' leg-1 runner, which covers the reverse order. Example: "12" and
                                ' "3": the first loop adds 1-3 and 2-3, this loop adds 3-1 and
                                ' 3-2, total 4.
                                num2 = trr(2).Substring(j, 1)
                                If Not trr(1).Contains(num2) Then
                                    For i = 0 To x1 - 1
                                        num = trr(1).Substring(i, 1)

                                        If num2 <> num Then bets += 1
                                    Next
                                End If
                            Next

                            Iterations = 2
                        Else
                            ' With no second leg the box is every ordered pair, n(n-1), so 3
                            ' runners give 6.
                            bets = x1 * (x1 - 1)
                            Iterations = 1
                        End If
                    Else
                        If x1 > 2 Then
                            x1 = 2
                            trr(1) = trr(1).Substring(0, 2)
                        End If
                        'return '1' if numbers only occur once
                        If x1 = 2 Then bets = 1 Else bets = 0
                        Iterations = 1
                    End If
                Case "DB", "DD", "DBL"
                    If prm = "KEY" Then
                        x2 = trr(2).Length
                        If x2 > 0 Then
                            ' The legs are multiplied with no check for runners they share, so
                            ' "12" and "345" give 6.
                            bets = x1 * x2
                        Else
                            bets = 0
                        End If
                        Iterations = 2
                    Else
                        If x1 > 2 Then
                            x1 = 2
                            trr(1) = trr(1).Substring(0, 2)
                        End If
                        'return '1' if numbers only occur once
                        If x1 = 2 Then bets = 1 Else bets = 0
                        Iterations = 1
                    End If
                Case "TR", "TRI"
                    If prm = "KEY" Then
                        x2 = trr(2).Length
                        x3 = trr(3).Length
                        If x2 = 0 Then
                            bets = 0
                        Else
                            ' An empty third leg copies the second. The text added to txt here is
                            ' overwritten when txt is rebuilt after the Select.
                            If x3 = 0 Then
                                trr(3) = trr(2)
                                x3 = x2
                                txt += "/" & trr(3)
                            End If

                            For i = 0 To x1 - 1
                                num = trr(1).Substring(i, 1)

                                For j = 0 To x2 - 1
                                    num2 = trr(2).Substring(j, 1)

                                    For k = 0 To x3 - 1
                                        num3 = trr(3).Substring(k, 1)

                                        ' This counts ordered triples of three different runners.
                                        ' "1" over "23" over "23" gives 1-2-3 and 1-3-2, so 2.
                                        If num <> num2 And num <> num3 And num2 <> num3 Then bets += 1
                                    Next
                                Next
                            Next
                        End If
                        Iterations = 3
                    ElseIf prm = "BOX" Then
                        ' This counts ordered triples from n runners, so 4 runners give 4*3*2 =
                        ' 24. Fewer than 3 runners give 0.
                        If x1 > 2 Then bets = x1 * (x1 - 1) * (x1 - 2) Else bets = 0
                        Iterations = 1
                    Else
                        If x1 > 3 Then
                            x1 = 3
                            trr(1) = trr(1).Substring(0, 3)
                        End If
                        'return '1' if numbers only occur once
                        If x1 = 3 Then bets = 1 Else bets = 0
                        Iterations = 1
                    End If
                Case "SU", "SUP"
                    Select Case prm
                        Case "KEY"
                            x2 = trr(2).Length
                            x3 = trr(3).Length
                            X4 = trr(4).Length
                            ' When leg 2 is empty the loops below still run, but the j loop makes
                            ' no passes, so bets stays 0.
                            If x2 = 0 Then
                                bets = 0
                            Else
                                If x3 = 0 Then
                                    trr(3) = trr(2)
                                    x3 = x2
                                    txt += "/" & trr(3)
                                End If
                                If X4 = 0 Then
                                    trr(4) = trr(3)
                                    X4 = x3
                                    txt += "/" & trr(4)
                                End If
                            End If

                            For i = 0 To x1 - 1
                                num = trr(1).Substring(i, 1)

                                For j = 0 To x2 - 1
                                    num2 = trr(2).Substring(j, 1)

                                    For k = 0 To x3 - 1
                                        num3 = trr(3).Substring(k, 1)

                                        For L = 0 To X4 - 1
                                            num4 = trr(4).Substring(L, 1)
                                            ' Only combinations whose four runners all differ are
                                            ' counted.
                                            If num <> num2 And num <> num3 And num <> num4 And num2 <> num3 And num2 <> num4 And num3 <> num4 Then bets += 1
                                        Next
                                    Next
                                Next
                            Next
                            Iterations = 4
                        Case "BOX"
                            ' The box counts ordered fours, so 5 runners give 5*4*3*2 = 120.
                            If x1 > 3 Then bets = x1 * (x1 - 1) * (x1 - 2) * (x1 - 3) Else bets = 0
                            Iterations = 1
                        Case Else
                            If x1 > 4 Then
                                x1 = 4
                                trr(1) = trr(1).Substring(0, 4)
                            End If
                            'return '1' if numbers only occur once
                            If x1 = 4 Then bets = 1 Else bets = 0
                            Iterations = 1
                    End Select
                Case "PK3", "PK4", "PK5", "PK6", "PK7", "PK8", "PK9", "P3", "P4", "P5", "P6", "P7", "P8", "P9"
                    ' The leg count is the last character of the code, so PK6 multiplies the
                    ' lengths of legs 1 to 6. Example: PK3 with "12", "3" and "456" gives 2*1*3 =
                    ' 6.
                    NumCount = CInt(tps.Substring(tps.Length - 1, 1))
                    bets = trr(1).Length
                    For i = 2 To NumCount
                        bets *= trr(i).Length
                    Next
                    Iterations = NumCount
                Case "V4", "V5", "V6", "V7", "V8", "V64", "V65", "V75", "V86"
                    ' The second character gives the leg count, so V64 uses 6 legs and V86 uses 8.
                    NumCount = CInt(tps.Substring(1, 1))
                    bets = trr(1).Length
                    For i = 2 To NumCount
                        bets *= trr(i).Length
                    Next
                    Iterations = NumCount
                Case "PK10", "P10", "PK11", "P11", "PK12", "P12", "PK13", "P13"
                    ' Two-digit codes read the last two characters, so PK13 reaches trr(13), the
                    ' highest slot.
                    NumCount = CInt(tps.Substring(tps.Length - 2, 2))
                    bets = trr(1).Length
                    For i = 2 To NumCount
                        bets *= trr(i).Length
                    Next
                    Iterations = NumCount
                Case "C6", "C7", "J6", "Q4", "V6", "T6", "W6", "V7", "V8"
                    NumCount = CInt(tps.Substring(tps.Length - 1, 1))
                    bets = trr(1).Length
                    For i = 2 To NumCount
                        bets *= trr(i).Length
                    Next
                    Iterations = NumCount
                Case "J4"
                    NumCount = 4
                    bets = trr(1).Length
                    For i = 2 To NumCount
                        bets *= trr(i).Length
                    Next
                    Iterations = NumCount
                Case "PA"
                    ' PA always multiplies seven legs, just as J4 above always multiplies four.
                    NumCount = 7
                    bets = trr(1).Length
                    For i = 2 To NumCount
                        bets *= trr(i).Length
                    Next
                    Iterations = NumCount
            End Select
        End If
        ' txt is rebuilt from the first Iterations legs. It shows the "#" expansion, removed
        ' duplicates, truncation, the swap and any copied legs, and it drops legs past Iterations.
        ' An unknown tps leaves Iterations at 0, so only leg 1 is kept.
        txt = trr(1)
        If Iterations > 1 Then
            For i = 2 To Iterations
                txt += "/" & trr(i)
            Next
        End If

        ' The unit and total checks use dol before the rescaling below. Both only display a
        ' message; neither stops the count.
        If nat <> "SE" Then
            If dol < pmu Then
                displayMinUnit("Minimun Unit NOT met")
            End If
            If (dol * bets) < pmb Then
                displayMinAmt("Minimum Stake NOT met")
            End If
            Select Case nat
                Case "UK"
                    If (tps = "J6") Or (tps = "C6") Or (tps = "T6") Or (tps = "C7") Or (tps = "Q4") Then
                        ' Math.Round to two places rounds midpoints to even by default. Only these
                        ' UK pool codes scale dol by t.exo, while every US bet scales it by t.exy.
                        dol = Math.Round(dol * t.exo, 2)
                    End If
                Case "US"
                    dol = Math.Round(dol * t.exy, 2)
            End Select
        End If

        BetCount = bets
        ' amt uses the possibly rescaled dol, so it can differ from the dol * bets that was
        ' checked against pmb.
        amt = dol * BetCount

    End Sub
End Class
