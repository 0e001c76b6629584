' Decodes scanned bet-slip mark rows into tote selections for exacta, quadpot and scoop-6 bets,
' and leaves the result in the form's shared fields. Each function walks the rows in b by index. A
' row is a string of '0'/'1' characters, and a '1' at a position picks a race, a stake or a runner
' through fixed position tables or pair offsets; runner rows give runners 1 to 20, or 21 to 40
' through the second position of a pair. After decoding, each function sets tps and prm, adds the
' stake into dol, resolves the meeting through tdx and di, and builds txt leg by leg through
' checkColumn or buildAllText. A False result means txt is incomplete, and most rejections first
' show a displayMessage.
Option Compare Text
Option Explicit On
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class TermA
    Inherits System.Windows.Forms.Form


#Region "Exotics"

    ''' <summary>
    ''' Reads the race from rows 6 and 7, stakes from rows 9 and 10, runners from rows 13 to 32 and
    ''' all-runner flags from row 33. It returns True only after txt holds either a straight
    ''' two-column selection or a boxed (perms) selection.
    ''' </summary>
    Private Function toteExacta(ByVal b() As String) As Boolean
        '2 COLUMNS N-(N-1)
        '1. .10 .20 .30 .40 .50 1 2 3 4 5 A B C D E H
        '2. 2 3 4 5 A B C D E H

        Dim cmdLength As String
        Dim ltr As String
        ' Flags from row 33, one slot per character position (0 to 12). Only slots 2, 4 and 8
        ' choose a column here, but col.Contains(1) reacts to a mark in any slot.
        Dim col(12) As Integer
        Dim cl As Integer
        Dim cr As Integer
        Dim rn As Integer
        ' Race tables: odd positions of row 6 give races 1 to 6, and even positions of row 7 give
        ' races 7 to 12. Example: a '1' at position 3 of row 6 reads rts(3) = "2", so rn = 2.
        Dim rts() = New String() {"0", "1", "0", "2", "0", "3", "0", "4", "0", "5", "0", "6", "0"}
        Dim rts1() = New String() {"0", "0", "7", "0", "8", "0", "9", "0", "10", "0", "11", "0", "12"}
        ' Stake tables for rows 9 and 10. Example: a mark at row 9 position 1 (".10") and at row
        ' 10 position 2 ("2") adds 2.10 to dol. A mark on a "0" slot still adds an entry worth
        ' nothing.
        Dim rts2() = New String() {"0", ".10", "0", ".20", "0", ".30", "0", ".40", "0", ".50", "0", "1", "0"}
        Dim rts3() = New String() {"0", "0", "2", "0", "3", "0", "4", "0", "5", "0", "10", "0", "20"}
        Dim amounts As ArrayList
        Dim amt As Double
        Try
            txt = ""
            cmdLength = ""
            cr = 0
            amounts = New ArrayList

            Dim ifc As New ArrayList
            Dim iss As New ArrayList
            Dim fiv As New ArrayList
            Dim ts As Integer
            Dim ns As Integer
            ' tps is the pool code that the race's pls string must contain further down.
            rmx = 1
            tps = "EX"
            prm = "KEY"
            ' Rows below 6 are never read, and rows 8, 11 and 12 have no case, so their marks are
            ' ignored.
            For ds = 6 To b.Length - 1
                Select Case ds
                    Case 6
                        cmdLength = b(ds)
                        ' Position 0 is skipped in these rows. The last marked position wins, and
                        ' row 7 is handled after row 6, so a race marked in row 7 overrides row 6.
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                rn = Integer.Parse(rts(ss))
                            End If
                        Next
                    Case 7
                        cmdLength = b(ds)
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                rn = Integer.Parse(rts1(ss))
                            End If
                        Next
                    Case 9
                        cmdLength = b(ds)
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                amounts.Add(rts2(ss))
                            End If
                        Next
                    Case 10
                        cmdLength = b(ds)
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                amounts.Add(rts3(ss))
                            End If
                        Next
                    ' cr numbers the runner rows, so row 13 is runner 1 and row 32 is runner 20.
                    ' Example: row 15 (cr = 3) with a '1' at position 2 adds 23 to the first
                    ' column.
                    Case 13 To 32
                        cmdLength = b(ds)
                        cr += 1
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                Select Case ss
                                    Case 1
                                        ifc.Add(cr)
                                    Case 2
                                        ifc.Add(cr + 20)
                                    Case 3
                                        iss.Add(cr)
                                    Case 4
                                        iss.Add(cr + 20)
                                    Case 7
                                        fiv.Add(cr)
                                    Case 8
                                        fiv.Add(cr + 20)
                                End Select
                            End If
                        Next
                    ' This row is read from position 0, so col(ss) lines up with the character
                    ' index.
                    Case 33
                        cmdLength = b(ds)
                        For ss = 0 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                col(ss) = 1
                            End If
                        Next

                End Select
            Next

            ' With no stake marked, the slip is rejected without a message.
            If amounts.Count = 0 Then
                toteExacta = False
                Exit Function
            End If

            ' Each stake string passes through the Double loop variable before parsing. dol is
            ' added to and not reset here, so the total builds on whatever value dol held on
            ' entry.
            For Each amt In amounts
                dol += Math.Round(Double.Parse(amt), 2)
            Next

            ' tdx must already hold a meeting; unlike the multi-leg bets, no track dialog is shown
            ' here.
            If tdx = 0 Then
                toteExacta = False
                Exit Function
            End If

            If di.tk(tdx).rc Is Nothing Then
                toteExacta = False
                Exit Function
            End If
            ' If no race box is marked, rn stays 0 and entry 0 of rc is used. The race must also
            ' list "EX" among its pools in pls; And evaluates both tests.
            If rn <= di.tk(tdx).nrs Then
                If di.tk(tdx).rc(rn).pls.Contains(tps) And di.tk(tdx).rc(rn).pls <> "" Then
                    legRace = di.tk(tdx).rc(rn).rac
                    ' legRunnerCounts shrinks to a single entry, the runner count of the chosen
                    ' race.
                    ReDim Preserve legRunnerCounts(0)
                    legRunnerCounts(0) = di.tk(tdx).rc(rn).nrn
                Else
                    'ERR.POOL NOT AVAILABLE FOR  RACEn
                    displayMessage("POOL UNAVAILABLE RACE   " & rn.ToString & " ,   BET INCOMPLETE", errorMessageDelaySeconds)
                    toteExacta = False
                    Exit Function
                End If
            Else
                'ERR.NO RACE n IN THIS MEETING
                displayMessage("NO RACE  " & rn.ToString & "  IN THIS MEETING,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteExacta = False
                Exit Function
            End If
            ' If legRace does not convert to an integer, CInt throws and the catch below rejects
            ' the slip.
            rac = CInt(legRace)

            ' With no perms marks, the bet is a straight exacta of first and second columns. A
            ' flag in col(8) instead makes a box over all runners.
            If fiv.Count = 0 Then
                If col(8) = 1 Then
                    prm = "BOX"

                    buildAllText(1)
                    txt &= "#/"
                Else
                    ' This empty-column test is skipped whenever any row-33 slot is marked, even
                    ' one that belongs to another column.
                    If ifc.Count = 0 And Not col.Contains(1) Then
                        'ERR FIRST COLUMN NOT SELECTED
                        displayMessage("FIRST COLUMN NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                        toteExacta = False
                        Exit Function
                    End If
                    ' col(2) asks for every runner in the first column, written as "#/". Otherwise
                    ' checkColumn validates ifc and writes it into txt, and "/" is appended only
                    ' when it succeeds.
                    If col(2) = 1 Then
                        buildAllText(1)
                        txt &= "#/"
                    Else
                        If checkColumn("FIRST COLUMN", ifc, 0, 0, False) Then
                            txt &= "/"
                        Else
                            toteExacta = False
                            Exit Function
                        End If
                    End If

                    If iss.Count = 0 And Not col.Contains(1) Then
                        'ERR SECOND COLUMN NOT SELECTED
                        displayMessage("SECOND COLUMN NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                        toteExacta = False
                        Exit Function
                    End If
                    ' The second column is last, so "#" gets no separator.
                    If col(4) = 1 Then
                        buildAllText(1)
                        txt &= "#"
                    Else
                        If checkColumn("SECOND COLUMN", iss, 0, 0, False) Then

                        Else
                            toteExacta = False
                            Exit Function
                        End If
                    End If
                End If

            Else


                ' A perms bet needs at least two runners unless some row-33 flag is set.
                If fiv.Count < 2 And Not col.Contains(1) Then
                    displayMessage("NOT ENOUGH PERMS SELECTIONS,   BET INCOMPLETE", errorMessageDelaySeconds)
                    toteExacta = False
                    Exit Function
                End If
                prm = "BOX"

                ' txt is cleared so that only the perms selection remains.
                txt = ""
                If col(8) = 1 Then
                    buildAllText(1)
                    txt &= "#/"
                Else
                    If checkColumn("PERMS COLUMN", fiv, 0, 0, False) Then

                    Else
                        toteExacta = False
                        Exit Function
                    End If
                End If
            End If

            ' Drops the trailing separator. Example: the all-runners box "#/" becomes "#".
            If txt.EndsWith("/") Then
                txt = txt.Remove(txt.Length - 1, 1)
            End If

        Catch ex As Exception
            ' Any exception, such as a non-numeric stake, a row-33 string longer than col's 13
            ' slots or a missing race entry, is reported by function name only.
            displayMessage("toteExacta", errorMessageDelaySeconds)
            toteExacta = False
            Exit Function

        End Try
        toteExacta = True
    End Function
    'f4
    Private Function toteQuadpot(ByVal b() As String) As Boolean
        '4 LEGS COLUMN N-(N-1)
        '3. 2 3 4 5 A B C D E H
        '4. .10 .20 .30 .40 .50 1 2 3 4 5 A B C D E H

        Dim cmdLength As String
        ' Quadpot: stakes come from rows 6 and 7, four legs from runner rows 11 to 30 and flags
        ' from row 31. The meeting is chosen in a trackSelect dialog and the legs are then built
        ' in order into txt.
        Dim ltr As String
        Dim col(12) As Integer
        Dim cl As Integer
        Dim cr As Integer
        Dim rn As Integer
        Dim fds As Boolean = False
        ' Only even positions carry a value. Example: row 6 position 4 (".20") and row 7 position
        ' 6 ("5") add 5.20 to dol.
        Dim rts2() = New String() {"0", "0", ".10", "0", ".20", "0", "0", "0", ".30", "0", ".40", "0", ".50"}
        Dim rts3() = New String() {"0", "0", "1", "0", "2", "0", "5", "0", "10", "0", "20", "0", "0"}
        Dim amounts As ArrayList
        Dim amt As Double
        Try
            txt = ""
            cmdLength = ""
            cr = 0

            amounts = New ArrayList
            Dim firstLeg As New ArrayList
            Dim secondLeg As New ArrayList
            Dim thirdLeg As New ArrayList
            Dim fourthLeg As New ArrayList
            Dim ts As Integer
            Dim ns As Integer
            ' tps also goes to the track dialog through tpx.
            rmx = 1
            tps = "Q4"
            prm = "KEY"
            For ds = 6 To b.Length - 1
                Select Case ds
                    Case 6
                        cmdLength = b(ds)
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                amounts.Add(rts2(ss))
                            End If
                        Next
                    Case 7
                        cmdLength = b(ds)
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                amounts.Add(rts3(ss))
                            End If
                        Next
                    ' Each leg takes a position pair: 1/2, 4/5, 7/8 and 10/11. Positions 3, 6 and
                    ' 9 are ignored. The all-runner flag for a leg sits in the col slot that
                    ' matches the second position of its pair.
                    Case 11 To 30
                        cmdLength = b(ds)
                        cr += 1
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                Select Case ss
                                    Case 1
                                        firstLeg.Add(cr)
                                    Case 2
                                        firstLeg.Add(cr + 20)
                                    Case 4
                                        secondLeg.Add(cr)
                                    Case 5
                                        secondLeg.Add(cr + 20)
                                    Case 7
                                        thirdLeg.Add(cr)
                                    Case 8
                                        thirdLeg.Add(cr + 20)
                                    Case 10
                                        fourthLeg.Add(cr)
                                    Case 11
                                        fourthLeg.Add(cr + 20)
                                End Select
                            End If
                        Next
                    Case 31
                        cmdLength = b(ds)

                        For ss = 0 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                col(ss) = 1
                            End If
                        Next

                End Select
            Next


            If amounts.Count = 0 Then
                toteQuadpot = False
                Exit Function
            End If

            ' The stake is added before the dialog, so cancelling it still leaves dol increased.
            For Each amt In amounts
                dol += Math.Round(Double.Parse(amt), 2)
            Next
            trkSelect = New trackSelect
            trkSelect.tpx = tps
            ' tdx changes only on OK. On cancel it keeps its earlier value, and the bet goes on
            ' only if that value is nonzero.
            If trkSelect.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tdx = trkSelect.tda

            End If
            trkSelect.Dispose()
            If tdx = 0 Then
                toteQuadpot = False
                Exit Function
            End If
            ' legRunnerCounts is replaced by getRunnerRaceCounts, and rac is taken from legRace as
            ' it stands afterwards.
            legRunnerCounts = getRunnerRaceCounts()
            rac = CInt(legRace)

            ' As in the exacta, the empty-leg test applies only when no row-31 slot is marked.
            If firstLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("FIRST LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteQuadpot = False
                Exit Function
            End If
            If col(2) = 1 Then
                fds = True
            End If
            If checkColumn("FIRST LEG", firstLeg, 0, 0, fds) Then
                If fds Then
                    ' fds is reset so that the flag cannot carry over into the next leg.
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteQuadpot = False
                Exit Function
            End If

            If secondLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("SECOND LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteQuadpot = False
                Exit Function
            End If
            If col(5) = 1 Then
                fds = True
            End If
            ' The third and fourth checkColumn arguments follow the leg number, 0 to 3.
            If checkColumn("SECOND LEG", secondLeg, 1, 1, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteQuadpot = False
                Exit Function
            End If

            If thirdLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("THIRD LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteQuadpot = False
                Exit Function
            End If
            If col(8) = 1 Then
                fds = True
            End If
            If checkColumn("THIRD LEG", thirdLeg, 2, 2, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteQuadpot = False
                Exit Function
            End If

            If fourthLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("FOURTH LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteQuadpot = False
                Exit Function
            End If
            If col(11) = 1 Then
                fds = True
            End If
            ' The fourth leg is last and gets no separator.
            If checkColumn("FOURTH LEG", fourthLeg, 3, 3, fds) Then
                fds = False
            Else
                toteQuadpot = False
                Exit Function
            End If

            If txt.EndsWith("/") Then
                txt = txt.Remove(txt.Length - 1, 1)
            End If

        Catch ex As Exception
            displayMessage("toteQuadpot", errorMessageDelaySeconds)
            toteQuadpot = False
            Exit Function

        End Try
        toteQuadpot = True
    End Function

#End Region

#Region "Jackpot Bets"

    ''' <summary>
    ''' Scoop 6: reads six legs from runner rows 11 to 30 and flags from row 31, with a fixed stake
    ''' and no stake rows. The meeting is chosen in a trackSelect dialog, and a result of True means
    ''' txt holds all six legs.
    ''' </summary>
    Private Function toteScoop6(ByVal b() As String)
        '6 LEGS COLUMN NUMBER

        Dim cmdLength As String
        Dim ltr As String
        Dim col(12) As Integer
        Dim fds As Boolean = False
        Dim cl As Integer
        Dim cr As Integer
        Try
            txt = ""
            cmdLength = ""
            cr = 0

            Dim firstLeg As New ArrayList
            Dim secondLeg As New ArrayList
            Dim thirdLeg As New ArrayList
            Dim fourthLeg As New ArrayList
            Dim fivthLeg As New ArrayList
            Dim sixthLeg As New ArrayList
            Dim ts As Integer
            Dim ns As Integer
            rmx = 1
            tps = "C6"
            prm = "KEY"
            ' Unlike the exotics, dol is set and not added to, so any earlier total is replaced by
            ' 2.
            dol = 2
            ' The loop starts at row 5, but only rows 11 to 31 have a case.
            For ds = 5 To b.Length - 1
                Select Case ds
                    ' Leg k takes positions 2k-1 and 2k, the second adding 20. Example: row 12 (cr
                    ' = 2) with a '1' at position 6 adds runner 22 to the third leg.
                    Case 11 To 30
                        cmdLength = b(ds)
                        cr += 1
                        For ss = 1 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                Select Case ss
                                    Case 1
                                        firstLeg.Add(cr)
                                    Case 2
                                        firstLeg.Add(cr + 20)
                                    Case 3
                                        secondLeg.Add(cr)
                                    Case 4
                                        secondLeg.Add(cr + 20)
                                    Case 5
                                        thirdLeg.Add(cr)
                                    Case 6
                                        thirdLeg.Add(cr + 20)
                                    Case 7
                                        fourthLeg.Add(cr)
                                    Case 8
                                        fourthLeg.Add(cr + 20)
                                    Case 9
                                        fivthLeg.Add(cr)
                                    Case 10
                                        fivthLeg.Add(cr + 20)
                                    Case 11
                                        sixthLeg.Add(cr)
                                    Case 12
                                        sixthLeg.Add(cr + 20)
                                End Select
                            End If
                        Next
                    ' The flags for the six legs are col(2), col(4) and so on up to col(12), each
                    ' the even position of its leg's pair.
                    Case 31
                        cmdLength = b(ds)
                        For ss = 0 To cmdLength.Length - 1
                            ltr = cmdLength(ss)
                            If ltr = "1" Then
                                col(ss) = 1
                            End If
                        Next

                End Select
            Next

            trkSelect = New trackSelect
            trkSelect.tpx = tps
            ' As in the quadpot, cancelling keeps the earlier tdx, and only a zero tdx stops the
            ' bet.
            If trkSelect.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tdx = trkSelect.tda

            End If
            trkSelect.Dispose()
            If tdx = 0 Then
                toteScoop6 = False
                Exit Function
            End If
            legRunnerCounts = getRunnerRaceCounts()
            rac = CInt(legRace)

            ' A mark in any row-31 slot lets every empty leg pass through to checkColumn.
            If firstLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("FIRST LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteScoop6 = False
                Exit Function
            End If
            If col(2) = 1 Then
                fds = True
            End If
            If checkColumn("FIRST LEG", firstLeg, 0, 0, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteScoop6 = False
                Exit Function
            End If

            If secondLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("SECOND LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteScoop6 = False
                Exit Function
            End If
            If col(4) = 1 Then
                fds = True
            End If
            ' The leg index passed to checkColumn runs from 0 to 5, so each call validates against
            ' its own race.
            If checkColumn("SECOND LEG", secondLeg, 1, 1, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteScoop6 = False
                Exit Function
            End If

            If thirdLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("THIRD LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteScoop6 = False
                Exit Function
            End If
            If col(6) = 1 Then
                fds = True
            End If
            If checkColumn("THIRD LEG", thirdLeg, 2, 2, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteScoop6 = False
                Exit Function
            End If

            If fourthLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("FOURTH LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteScoop6 = False
                Exit Function
            End If
            If col(8) = 1 Then
                fds = True
            End If
            If checkColumn("FOURTH LEG", fourthLeg, 3, 3, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteScoop6 = False
                Exit Function
            End If

            If fivthLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("FIFTH LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteScoop6 = False
                Exit Function
            End If
            If col(10) = 1 Then
                fds = True
            End If
            If checkColumn("FIFTH LEG", fivthLeg, 4, 4, fds) Then
                If fds Then
                    fds = False
                    txt &= "*/"
                Else
                    txt &= "/"
                End If
            Else
                toteScoop6 = False
                Exit Function
            End If

            If sixthLeg.Count = 0 And Not col.Contains(1) Then
                'ERR
                displayMessage("SIXTH LEG NOT SELECTED,   BET INCOMPLETE", errorMessageDelaySeconds)
                toteScoop6 = False
                Exit Function
            End If
            If col(12) = 1 Then
                fds = True
            End If
            ' The sixth leg is last and gets no separator; fds is cleared here.
            If checkColumn("SIXTH LEG", sixthLeg, 5, 5, fds) Then
                fds = False
            Else
                toteScoop6 = False
                Exit Function
            End If

            ' Strips the trailing "/" left when the last leg added nothing.
            If txt.EndsWith("/") Then
                txt = txt.Remove(txt.Length - 1, 1)
            End If

        Catch ex As Exception
            ' Any exception rejects the slip, and the message shows only the function name.
            displayMessage("toteScoop6", errorMessageDelaySeconds)
            toteScoop6 = False
            Exit Function

        End Try
        toteScoop6 = True

    End Function

#End Region

End Class
