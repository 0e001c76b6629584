' Drives the terminal form's track reset, its tooltip loading and its timed refresh cycle.
' GetCycleRecords runs on each GDtimerA tick: the first tick fetches the balance and the track
' list and then lengthens the interval to 40000 ms, and later ticks refresh the tracks and the
' selected track's races. ChangeUp clears the current track, race and pool selection, then
' rebuilds the track buttons and the trkArray lookup from di.tk, filtered by the shared spt, sig
' and potsMode settings. getToolTips loads control tooltips from a text file beside the
' executable. Option Compare Text makes the = comparisons and Select Case matching in this file
' ignore case.
Option Compare Text

Imports Neodynamic.SDK.Barcode
Imports System.IO
Imports System.Guid
Imports mshtml
Imports System.Net.Mail
Imports System.Web


Partial Public Class TermA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears every selection below the sport and signal level and refills the track buttons.
    ''' bTrk(n) shows the track whose id is stored at trkArray(n), so the two must stay in step. Any
    ''' exception is caught and reported as a timed message, so a failure part way leaves the
    ''' earlier steps applied.
    ''' </summary>
    Private Sub ChangeUp()
        Try

            Dim i, z, zt As Integer, rt As String = String.Empty '573
            Dim cpool As Color
            i = 0 : z = 0 : zt = 0
            ' The old race button is only recoloured when its index lies inside the current
            ' track's race range rcs..rce, so bRace is never indexed with a value from outside
            ' that range.
            If tdx > 0 And rac > 0 Then
                'resets race colours
                If rac >= di.tk(tdx).rcs And rac <= di.tk(tdx).rce Then bRace(rac).BackColor = Color.FromArgb(20, 20, 20) '576
                ' The running race, crc, keeps a green highlight after the selected race is reset
                ' to the dark default.
                If crc > 0 Then
                    If crc >= di.tk(tdx).rcs And crc <= di.tk(tdx).rce Then bRace(crc).BackColor = Color.Green
                End If
            End If
            pmuA.Clear() : pmbA.Clear()
            'resets tote & betline display
            For i = 1 To 20 : bPool(i).Text = String.Empty : _
            bPool(i).ForeColor = Color.White : bPool(i).BackColor = Color.Black : Next
            TrackSetHigh = False
            displayTrackSet()
            For i = 1 To 36 : bTrk(i).Text = String.Empty : _
            bTrk(i).BackColor = Color.Black : bTrk(i).ForeColor = Color.White : Next
            ' Track and race state is zeroed before DisplayRaces and DisplayPosts run, so they run
            ' with tdx, rac and crc already at 0.
            tdx = 0 : tid = Nothing : trk = Nothing : nrs = 0 : nps = 0
            rac = 0 : crc = 0 : pdx = 0
            labPtmText(Nothing) : labTrackText(Nothing) : labCrcText(Nothing) : labRacText(Nothing)
            labMtpText(Nothing)
            LegList(1) = 0 : setVonly(False) : rcx = 0
            DisplayRaces() : DisplayPosts()
            ' The scr control is taken off the form; Remove does nothing if the control is not on
            ' it.
            Me.Controls.Remove(scr)
            ' A fresh list is made on each call. When nts is zero it stays empty.
            trkArray = New ArrayList

            If nts > 0 Then
                ' Slot 0 is a placeholder, so button number n, counted from 1, reads its track id
                ' at trkArray(n).
                trkArray.Add(0)

                ' POTS mode lists only tracks whose upper-cased name contains POTS, and the other
                ' branch lists only the rest. The upper-casing matters because String.IndexOf is
                ' not governed by Option Compare Text. A track qualifies when its sport equals spt
                ' and its signal equals sig or T, compared without case.
                If potsMode Then
                    For i = 1 To nts
                        rt = di.tk(i).trk.ToUpper
                        If di.tk(i).spt = spt And (di.tk(i).sig = sig Or di.tk(i).sig = "T") Then
                            z = z + 1
                            ' z counts every track matching sport and signal, including ones the
                            ' POTS test then skips; the limit applies to buttons shown (zt), and
                            ' at most 35 of the 36 buttons are ever filled.
                            If zt < 35 Then
                                If rt.IndexOf("POTS") >= 0 Then
                                    trkArray.Add(di.tk(i).tdx)
                                    zt = zt + 1
                                    ' Text colour marks track state: dun = 1 gives brown,
                                    ' otherwise a crc of 0 gives grey, otherwise pale yellow here;
                                    ' the non-POTS branch uses white for that last case.
                                    If di.tk(i).dun = 1 Then
                                        bTrk(zt).ForeColor = Color.Brown
                                    ElseIf di.tk(i).crc = 0 Then
                                        bTrk(zt).ForeColor = Color.FromArgb(140, 140, 140)
                                    Else
                                        bTrk(zt).ForeColor = Color.FromArgb(238, 232, 170)
                                    End If
                                    bTrk(zt).Font = New Font("Arial", 10, FontStyle.Bold)
                                    bTrk(zt).Text = rt
                                End If
                            End If
                        End If
                    Next
                Else
                    For i = 1 To nts
                        rt = di.tk(i).trk.ToUpper
                        If di.tk(i).spt = spt And (di.tk(i).sig = sig Or di.tk(i).sig = "T") Then
                            z = z + 1
                            If zt < 35 Then
                                If rt.IndexOf("POTS") < 0 Then
                                    trkArray.Add(di.tk(i).tdx)
                                    zt = zt + 1
                                    If di.tk(i).dun = 1 Then
                                        bTrk(zt).ForeColor = Color.Brown
                                    ElseIf di.tk(i).crc = 0 Then
                                        bTrk(zt).ForeColor = Color.FromArgb(140, 140, 140)
                                    Else
                                        bTrk(zt).ForeColor = Color.White
                                    End If
                                    bTrk(zt).Font = New Font("Arial", 10, FontStyle.Bold)
                                    bTrk(zt).Text = rt
                                End If
                            End If
                        End If
                    Next
                End If
                ' The count includes the slot-0 placeholder, so btnA turns sea green once at least
                ' 19 track buttons are filled.
                If trkArray.Count > 19 Then _
                btnA.ForeColor = Color.SeaGreen _
                Else btnA.ForeColor = Color.FromArgb(60, 60, 60)
                ' Zeros are appended for i from z + 1 up to 80. Example: 5 tracks match sport and
                ' signal and 2 contain POTS in POTS mode, so z = 5 and zt = 2. The list holds the
                ' placeholder and 2 ids, then 75 zeros, 78 entries in all.
                For i = z + 1 To 80
                    trkArray.Add(0)
                Next
            End If
            focusTxtTicket()
        Catch ex As Exception
            ' The exception details are dropped; only a fixed message is shown for
            ' errorMessageDelaySeconds.
            displayMessage("CHANGE-UP ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
    ''' <summary>
    ''' Sets tooltip texts from ToolTips.txt in the application's startup folder, one key=text pair
    ''' per line. Any failure, including a missing file, is swallowed, and the tooltips stay as they
    ''' were.
    ''' </summary>
    Private Sub getToolTips()
        Dim t As String = ""
        Dim m As String = ""
        Dim a As String = ""
        Dim indx As Integer = 0
        Try
            Dim tsr As New StreamReader(Application.StartupPath & "\ToolTips.txt")
            ' Reads line by line until Peek reports no more characters.
            Do While tsr.Peek > -1
                a = tsr.ReadLine
                ' Lines without = are skipped. The key is everything before the first =, the text
                ' everything after it, so later = signs stay in the text.
                If a.IndexOf("=") > -1 Then
                    t = a.Substring(0, a.IndexOf("=")).Trim
                    m = a.Substring(a.IndexOf("=") + 1).Trim
                    ' A // in the file becomes a line break inside the tooltip.
                    m = m.Replace("//", vbNewLine)
                    ' Unlisted keys are ignored. Some keys set a control with a different name,
                    ' and some controls are set by more than one key, so whichever line is read
                    ' last wins; btnTrackRefresh and btnReview both set bX6.
                    Select Case t
                        Case "btnBackupBet"
                            ToolTip1.SetToolTip(btnBackupBet, m)
                        Case "btnSoccerSlip"
                            ToolTip1.SetToolTip(btnSoccerSlip, m)
                        Case "labMtp"
                            ToolTip1.SetToolTip(labMTP, m)
                        Case "btnA"
                            ToolTip1.SetToolTip(btnA, m)
                        Case "btnCash"
                            ToolTip1.SetToolTip(btnCash, m)
                        Case "btnTicket"
                            ToolTip1.SetToolTip(btnTicket, m)
                        Case "btnAllData"
                            ToolTip1.SetToolTip(btnAllData, m)
                        Case "btnTrackRefresh"
                            ToolTip1.SetToolTip(bX6, m)
                        Case "btnSubmit"
                            ToolTip1.SetToolTip(btnSubmit, m)
                        Case "btnCancel"
                            ToolTip1.SetToolTip(btnCancel, m)
                        Case "bX1"
                            ToolTip1.SetToolTip(bX1, m)
                        Case "bX2"
                            ToolTip1.SetToolTip(bX2, m)
                        Case "bX3"
                            ToolTip1.SetToolTip(bX3, m)
                        Case "bX4"
                            ToolTip1.SetToolTip(bX4, m)
                        Case "bX5"
                            ToolTip1.SetToolTip(bX5, m)
                        Case "btnScratch"
                            ' When cmy is ATR, a fixed message replaces the file text for this
                            ' key.
                            If cmy = "ATR" Then
                                ToolTip1.SetToolTip(btnScratch, "List non runners by race at selected track.")
                            Else
                                ToolTip1.SetToolTip(btnScratch, m)
                            End If
                        Case "bSig1"
                            ToolTip1.SetToolTip(btnSig1, m)
                        Case "bSig2"
                            ToolTip1.SetToolTip(btnSig2, m)
                        Case "bSport1"
                            ToolTip1.SetToolTip(btnSport1, m)
                        Case "bSport2"
                            ToolTip1.SetToolTip(btnSport2, m)
                        Case "bSport3"
                            ToolTip1.SetToolTip(btnSport3, m)
                        Case "bSport4"
                            ToolTip1.SetToolTip(btnSport4, m)
                        Case "bSport5"
                            ToolTip1.SetToolTip(btnSport5, m)
                        Case "bPool"
                            For indx = 1 To 20
                                ToolTip1.SetToolTip(bPool(indx), m)
                            Next
                        Case "bTrk"
                            For indx = 1 To 36
                                ToolTip1.SetToolTip(bTrk(indx), m)
                            Next
                        Case "bRace"
                            For indx = 1 To 25
                                ToolTip1.SetToolTip(bRace(indx), m)
                            Next
                        Case "btnResult"
                            ToolTip1.SetToolTip(btnResult, m)
                        Case "btnXText"
                            ToolTip1.SetToolTip(btnXText, m)
                        Case "txtTicket"
                            ToolTip1.SetToolTip(txtTicket, m)
                        Case "btnReg"
                            ToolTip1.SetToolTip(btnReg, m)
                        Case "btnToolTip"
                            ToolTip1.SetToolTip(btnToolTip, m)
                        Case "btnPotsMode"
                            ToolTip1.SetToolTip(btnPotsMode, m)
                        Case "btnReview"
                            ToolTip1.SetToolTip(bX6, m)
                        Case "btnProgram"
                            ToolTip1.SetToolTip(btnProgram, m)
                        Case "btnStatform"
                            ToolTip1.SetToolTip(btnStatform, m)
                        Case "labRac"
                            ToolTip1.SetToolTip(labRac, m)
                        Case "labPtm"
                            ToolTip1.SetToolTip(labPtm, m)
                        Case "labCrc"
                            ToolTip1.SetToolTip(labCrc, m)
                        Case "bDol"
                            For indx = 1 To 9
                                ToolTip1.SetToolTip(bDol(indx), m)
                            Next
                        Case "bKey"
                            For indx = 1 To 40
                                ToolTip1.SetToolTip(bKey(indx), m)
                            Next
                        Case "bPlus"
                            ToolTip1.SetToolTip(bPlus, m)
                        Case "T1"
                            ToolTip1.SetToolTip(T1, m)
                        Case "T2"
                            ToolTip1.SetToolTip(T2, m)
                        ' From T3 on, each key sets the control one number lower: T3 sets T2, and
                        ' so on up to T6 setting T5. A T3 line read after a T2 line therefore
                        ' replaces T2's tooltip.
                        Case "T3"
                            If cmy = "ATR" Then
                                ToolTip1.SetToolTip(T2, "The FIELD, All the runners in a race.")
                            Else
                                ToolTip1.SetToolTip(T2, m)
                            End If
                        Case "T4"
                            If cmy = "ATR" Then
                                ToolTip1.SetToolTip(T3, "The ANY OTHER, All runners, except already selected.")
                            Else
                                ToolTip1.SetToolTip(T3, m)
                            End If
                        Case "T5"
                            ToolTip1.SetToolTip(T4, m)
                        Case "T6"
                            ToolTip1.SetToolTip(T5, m)
                        Case "btnSet"
                            ToolTip1.SetToolTip(btnSet, m)
                        Case "btnSend"
                            ToolTip1.SetToolTip(btnSend, m)
                        Case "labAmt"
                            ToolTip1.SetToolTip(labAmt, m)
                        Case "lab1"
                            ToolTip1.SetToolTip(lab1, m)
                        Case "lab2"
                            ToolTip1.SetToolTip(labBetText, m)
                        Case "labRunner"
                            ToolTip1.SetToolTip(labRunner, m)
                        Case "b41"
                            ToolTip1.SetToolTip(b41, m)
                        Case "btnCancelLastBet"
                            ToolTip1.SetToolTip(btnCancelLastBet, m)
                    End Select
                End If
            Loop
            tsr.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handles each GDtimerA tick. The interval doubles as a state flag: below 40000 ms marks the
    ''' first cycle, which loads the balance and tracks; any later tick refreshes the tracks and the
    ''' selected track's races. labBalance is green while the cycle runs and black afterwards.
    ''' </summary>
    Private Sub GetCycleRecords() Handles GDtimerA.Tick
        ' DoEvents repaints the green label before the work below runs.
        labBalance.BackColor = Color.Green
        Application.DoEvents()
        Dim tmb As TimeSpan
        Dim rdx As Integer, bgc As Color
        ' Stopping the timer first keeps the DoEvents calls from delivering another tick into this
        ' method while it runs; it restarts at the end, even when this method throws.
        GDtimerA.Stop()
        Try
            ' The interval is raised to 40000 only after the balance and tracks load. If any call
            ' here throws, the next tick runs this first-cycle branch again with getBalanceError
            ' set.
            If GDtimerA.Interval < 40000 Then
                ' lod is removed from the form and disposed at the start of this branch.
                Me.Controls.Remove(lod) : lod.Dispose()
                firstCycle = True
                Try
                    ba = New MeldeVik.balance
                    ' The balance returned by the service replaces the object created on the line
                    ' above and is copied into t.bal for DisplayBalance.
                    ba = wsd.GetBalance(lid)
                    t.bal = ba.bal
                    DisplayBalance()
                    GetWASPTracks()
                    ' dat is read after GetWASPTracks. When it is not empty, it must parse as a
                    ' date; otherwise the catch below reports a balance failure.
                    If dat = "" Then
                        displayMessage("NO TRACKS RECIEVED", errorMessageDelaySeconds)
                    Else
                        que.labBetQueue.Text = "BET QUEUE   " & DateTime.Parse(dat).ToString("yyyy-MM-dd")

                    End If

                    GDtimerA.Interval = 40000
                Catch ex As Exception
                    getBalanceError = True
                    displayMessage("GET BALANCE FAILED", errorMessageDelaySeconds)

                End Try

            Else
                ' Later ticks clear the first-cycle and balance-error flags and skip the balance
                ' call.
                firstCycle = False
                getBalanceError = False
                GetWASPTracks()
                ' Races are fetched for the currently selected track index, which is 0 after
                ' ChangeUp.
                rdx = tdx : GetWASPRaces(rdx)
            End If 'end if state interval
            ' RaceStatus runs after both branches, including after a caught balance failure.
            RaceStatus()
            If dat <> "" Then
                Dim c As DateTime = DateTime.Now
                Dim today As DateTime = c.Date
                ' The parsed dat minus today's local date at midnight gives the gap, and Days
                ' keeps only whole days. If dat is two days ahead, Days = 2 and the warning shows
                ' for 5 seconds; one day ahead or any day behind gives 1 or less and no warning. A
                ' dat that fails to parse here throws out of the handler after the Finally block
                ' runs.
                Dim compareDate As DateTime = DateTime.Parse(dat)
                tmb = compareDate.Subtract(today)


                If tmb.Days > 1 Then displayMessage("CONTACT SUPERVISOR:- CHECK THIS COMPUTERS DATE/TIME", 5)
            End If
        Finally
            ' Because the outer Try has no Catch, this Finally block is what restarts the timer
            ' and resets the label when an exception escapes.
            GDtimerA.Start()
            labBalance.BackColor = Color.Black
            Application.DoEvents()
        End Try
    End Sub

End Class
