' Refreshes the terminal form's display: pool buttons, runner keys, race buttons, the net and
' balance labels, and a transaction summary dialog. DisplayPools fills five parallel lists (plsA,
' pllA, lgsA, pmuA, pmbA) from the race at rdx, and SelectPool and the pool paint handler read
' them by 1-based button index, so DisplayPools has to run first. DisplayPosts rebuilds the bKey
' buttons and the Scratch and Runner arrays from track tdx and race rcx. Option Compare Text makes
' the "=" and Select Case string tests below case-insensitive.
Option Compare Text

Imports System.Drawing.Printing
Imports System.Math
Imports Neodynamic.SDK.Barcode

Partial Public Class TermA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' idx is the 1-based pool button number; entry idx - 1 of each parallel list belongs to that
    ''' button. An idx of 0 or less makes the list access throw, and the Catch turns that into the
    ''' error message.
    ''' </summary>
    Private Sub SelectPool(ByVal idx As Integer)
        Try

            Dim ldx As Integer
            Dim lgx As Integer

            If idx > plsA.Count Then Exit Sub

            ResetPoolButtons()
            DoResetBet()

            tps = plsA(idx - 1)
            tpl = pllA(idx - 1)
            pmu = pmuA(idx - 1)
            pmb = pmbA(idx - 1)

            bPool(idx).BackColor = SelectColor

            ' rmx becomes the number of legs the pool needs. For example "PK6" gives "6", "PK10"
            ' gives "10", "V75" gives "7", and DB gives 2. The string is converted to the integer.
            ' V6, V7 and V8 match the first V case, so the later case is never reached for them.
            Select Case tps
                Case "DB", "TT", "TS"
                    rmx = 2
                Case "PK3", "PK4", "PK5", "PK6", "PK7", "PK8", "PK9", "P3", "P4", "P5", "P6", "P7", "P8", "P9"
                    rmx = tps.Substring(tps.Length - 1, 1)
                Case "PK10", "P10", "PK11", "P11", "PK12", "P12", "PK13", "P13"
                    rmx = tps.Substring(tps.Length - 2, 2)
                Case "V4", "V5", "V6", "V7", "V8", "V64", "V65", "V75", "V86"
                    rmx = tps.Substring(1, 1)
                Case "C6", "C7", "J6", "Q4", "V6", "T6", "W6", "V7", "V8"
                    rmx = tps.Substring(tps.Length - 1, 1)
                Case "J4"
                    rmx = 4
                Case "PA"
                    rmx = 7
                Case Else
                    rmx = 1
            End Select

            ShowBetText()

            If rmx > 1 Then
                If trk.Contains("Pots") Then b41.Enabled = True

                ' The lgsA entry for a multi-leg pool is a comma list of race numbers. Each is
                ' converted with GetRdx and stored from LegList(2) onward, so leg 1 goes to slot
                ' 2.
                Dim legs() As String = lgsA(idx - 1).split(",")
                For lgx = 0 To legs.GetUpperBound(0)
                    ldx = Integer.Parse(legs(lgx))
                    LegList(lgx + 2) = GetRdx(ldx)
                Next

                labLegs.Text = "Enter Leg  " & rlx.ToString & " of  " & rmx.ToString & "   Race " & rcx.ToString
            End If

        Catch ex As Exception
            displayMessage("SELECT POOL ERROR", errorMessageDelaySeconds)
        End Try
        Me.focusTxtTicket()
    End Sub

    Sub DisplayNet()
        ' Net is pays minus bets, scaled by t.exz and rounded to 2 places. For example pays 50,
        ' bets 80 and exz 1 give -30.00, a brown label with the t.ext prefix. Any other exz uses
        ' the t.exc prefix. Equal totals stay light blue.
        Dim Net As Double = (AccumPays - AccumBets) * t.exz
        Net = Math.Round(Net, 2)

        If t.exz = 1 Then
            labAmt.Text = t.ext & Net.ToString("N")
        Else
            labAmt.Text = t.exc & Net.ToString("N")
        End If

        If AccumBets > AccumPays Then
            labAmt.BackColor = Color.Brown
            labAmt.ForeColor = Color.Black
        Else
            labAmt.BackColor = Color.LightBlue
            labAmt.ForeColor = Color.Black
        End If
    End Sub

    Private Sub DisplayPosts()
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim d As Integer = 0
        Dim jky As String = String.Empty

        ' All 40 keys are blanked first, so each early exit below leaves an empty grid rather than
        ' the previous race.
        For i = 1 To 40
            bKey(i).FlatAppearance.BorderColor = Color.FromArgb(40, 40, 40)
            bKey(i).BackColor = Color.FromArgb(20, 20, 20)
            bKey(i).Text = String.Empty
            Scratch(i) = False
            Runner(i) = ""
        Next

        If rcx = 0 Then Exit Sub
        If tdx = 0 Then Exit Sub
        If di.tk Is Nothing Then Exit Sub
        ' scr is a comma list of scratched post numbers. Each one marks its slot in Scratch, which
        ' the loop below uses to draw those keys as "NR".
        If di.tk(tdx).rc(rcx).scr.Trim <> "" Then
            Dim scrList() As String = di.tk(tdx).rc(rcx).scr.Split(",")
            For i = 0 To scrList.GetUpperBound(0)
                k = CInt(scrList(i))
                Scratch(k) = True
            Next
        End If

        mrn = di.tk(tdx).rc(rcx).mxr

        k = 0
        For i = 1 To mrn
            bKey(i).Font = New Font("arial", 11, FontStyle.Bold)
            If Scratch(i) = True Then
                bKey(i).BackColor = Color.FromArgb(40, 0, 0)
                bKey(i).FlatAppearance.BorderColor = Color.FromArgb(120, 0, 0)
                ' Single-digit posts are padded to two characters so that "NR" lines up with
                ' two-digit posts.
                If i < 10 Then
                    bKey(i).Text = i.ToString.Trim.PadLeft(2) & " NR"
                Else
                    bKey(i).Text = i.ToString.Trim & " NR"
                End If
            Else
                bKey(i).BackColor = Color.FromArgb(20, 20, 20)
                bKey(i).Text = i.ToString.Trim
            End If

            ' The border colour follows the current leg rlx (1 to 8). For any other leg the border
            ' keeps the grey set in the clearing loop.
            Select Case rlx
                Case 1
                    bKey(i).FlatAppearance.BorderColor = Color.Green
                Case 2
                    bKey(i).FlatAppearance.BorderColor = Color.LightBlue
                Case 3
                    bKey(i).FlatAppearance.BorderColor = Color.Salmon
                Case 4
                    bKey(i).FlatAppearance.BorderColor = Color.Cyan
                Case 5
                    bKey(i).FlatAppearance.BorderColor = Color.Firebrick
                Case 6
                    bKey(i).FlatAppearance.BorderColor = Color.Goldenrod
                Case 7
                    bKey(i).FlatAppearance.BorderColor = Color.Magenta
                Case 8
                    bKey(i).FlatAppearance.BorderColor = Color.MediumPurple
            End Select

            ' A VB string compared with Nothing treats it as empty, so both a missing and an empty
            ' jky skip the parentheses.
            If di.tk(tdx).rc(rcx).rn(i).jky <> Nothing Then
                jky = "(" & di.tk(tdx).rc(rcx).rn(i).jky & ")"
            Else
                jky = String.Empty
            End If

            ' d holds the previous runner's post. A runner on the same post has its name appended
            ' to Runner(d); otherwise a new slot k starts. For example posts 1,1,2 give Runner(1)
            ' = "A B" and Runner(2) = "C".
            If d = di.tk(tdx).rc(rcx).rn(i).pst Then
                Runner(d) &= " " & di.tk(tdx).rc(rcx).rn(i).nam
            Else
                k += 1
                If di.tk(tdx).spt = "G" And suppressTracks.Contains(di.tk(tdx).tid) Then
                    Runner(k) = " Post  " & jky
                Else
                    ' A name of "*" shows only the post label. On a "G" track, post 4 with "*" is
                    ' drawn as EMP and counted as scratched.
                    If (di.tk(tdx).rc(rcx).rn(i).nam = "*") Then
                        If (di.tk(tdx).spt = "G") And di.tk(tdx).rc(rcx).rn(i).pst = 4 Then
                            bKey(i).BackColor = Color.FromArgb(40, 0, 0)
                            bKey(i).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                            bKey(i).FlatAppearance.BorderColor = Color.FromArgb(120, 0, 0)
                            bKey(i).Text = "EMP"
                            Scratch(i) = True
                        Else
                            Runner(k) = " Post  " & jky
                        End If
                    Else
                        Runner(k) = di.tk(tdx).rc(rcx).rn(i).nam & "  " & jky
                    End If

                End If
                d = di.tk(tdx).rc(rcx).rn(i).pst
            End If

            ' Every "*" runner gets the dark yellow border, overriding the leg colour set above.
            If di.tk(tdx).rc(rcx).rn(i).nam = "*" Then
                bKey(i).FlatAppearance.BorderColor = Color.FromArgb(75, 75, 0)
            End If

        Next

        ' Odds are added only when the shown race rcx equals crc. Entry i goes to Runner(i + 1),
        ' and a first entry containing "n/a" skips them all.
        If crc = rcx Then
            If di.tk(tdx).odd.Length > 0 Then
                Dim Odds() As String = di.tk(tdx).odd.Split(",")
                If Not Odds(0).Contains("n/a") Then
                    For i = 0 To mrn - 1
                        If i < Odds.Length Then
                            If cmy <> "ATR" Then
                                ' Outside cmy "ATR", a bare number such as "5" becomes "5-1".
                                ' Entries already containing "-" or "NR", and "0", are left
                                ' unchanged.
                                If Odds(i).IndexOf("-") < 0 And Odds(i).IndexOf("NR") < 0 And Odds(i) <> "0" Then
                                    Odds(i) &= "-1"
                                End If
                            End If
                            Runner(i + 1) &= " " + Odds(i)

                        End If
                    Next
                End If
            End If

            If Not IsNothing(di.tk(tdx).ptd) Then
                If di.tk(tdx).ptd.Length > 0 Then
                    Dim Plcd() As String = di.tk(tdx).ptd.Split(",")
                    If Not Plcd(0).Contains("n/a") Then
                        For i = 0 To Plcd.Length - 1
                        Next
                    End If
                End If
            End If

        End If

    End Sub

    Private Sub displayTrackSet()

        ' Track buttons 19 to 36 are shown only when TrackSetHigh is set, so that half of the set
        ' can be switched as a group.
        For tix As Integer = 19 To 36
            bTrk(tix).Visible = TrackSetHigh
        Next
    End Sub

    Private Sub showLoading()

        ' A new ctlLoad is created on each call and added to the form. It covers the full width
        ' from the top down to bP11.
        lod = New ctlLoad
        Me.Controls.Add(Me.lod)
        lod.BringToFront()
        lod.Size = New Size(Me.Width, Me.bP11.Top)
        lod.Location = New Point(0, 0)

    End Sub

#Region "first try dont understand it but used it to create new"

    ''' <summary>
    ''' Builds one string of segments split by "|", each a label and value split by "\", and shows
    ''' it in an OK-only Qa.Answer box. With iCancel the total is refund plus sales tax; otherwise
    ''' it is refund plus paid minus win tax.
    ''' </summary>
    Private Sub DisplayTransaction(ByVal bt As MeldeVik.transactioninfo, ByVal iCancel As Boolean)

        Try

            Dim tx As String = String.Empty
            Dim ts As String = String.Empty

            ' An unset serial means no ticket was returned, so only the message is shown.
            If bt.ser = Nothing Then
                displayMessage("TICKET NOT FOUND", errorMessageDelaySeconds)
            Else
                tx = bt.exm
                tx &= "|Mode\" & bt.sts.ToUpper
                tx &= "||SER#\" & bt.ser
                tx &= "|DATE\" & bt.dat

                tx &= "|Track\" & bt.trk
                If bt.sig = "A" Then
                    tx &= "|Perf\Afternoon"
                ElseIf bt.sig = "E" Then
                    tx &= "|Perf\Evening"
                Else
                    tx &= "|Perf\Special"
                End If

                tx &= "|Race\" & bt.rac.ToString
                tx &= "|Pool\" & bt.tps
                tx &= "|Post\" & bt.txt

                ' Only one tax line appears, and win tax takes precedence over sales tax.
                If bt.wtx > 0 Then
                    tx &= "|Win Tax\" & t.exc & bt.wtx.ToString("N")
                ElseIf bt.stx > 0 Then
                    tx &= "|Sales Tax\" & t.exc & bt.stx.ToString("N")
                End If

                If iCancel Then
                    tx &= "|Total\" & t.exc & (bt.rfd + bt.stx).ToString("N")
                Else
                    ' For example rfd 0, pay 100 and wtx 10 give a total of 90.00.
                    tx &= "|Total\" & t.exc & (bt.rfd + bt.pay - bt.wtx).ToString("N")
                End If

                ' The cash date is shown only when it parses as a date; otherwise "n/a" is shown.
                If IsDate(bt.cdt) Then
                    tx &= "|Cash\" & bt.cdt
                Else
                    tx &= "|Cash\n/a"
                End If
                tx &= "|Time\" & bt.ctm

                tx &= "|Paid\" & t.exc & bt.pay.ToString("N")
                tx &= "|Rfnd\" & t.exc & (bt.rfd + bt.stx).ToString("N")

                ans = Qa.Answer(tx, Qax.Presets.onlyOK, "", 10, 10, 408, 496)

            End If

        Catch ex As Exception
            displayMessage("DISPLAY TRANSACTIONS ERROR", errorMessageDelaySeconds)
        Finally
            ' Placed in Finally so the ticket box regains focus after an error as well as after
            ' the dialog.
            focusTxtTicket()
        End Try

    End Sub


#End Region


    Private Sub DisplayRaces()
        Dim rx As Integer = 0
        Dim nr As Integer = 0

        Try
            ' All 25 race buttons are reset. Those up to nrs are numbered and the rest are
            ' blanked.
            For rx = 1 To 25
                bRace(rx).BackColor = Color.FromArgb(20, 20, 20)
                If rx >= 1 And rx <= nrs Then
                    nr = nr + 1
                    bRace(rx).Text = rx.ToString
                Else
                    bRace(rx).Text = ""
                End If
            Next

            If rac > 0 Then
                bRace(rac).BackColor = Color.Brown
            End If

            ' crc is painted after rac, so when both name the same race the button ends green.
            If crc > 0 Then
                bRace(crc).BackColor = Color.Green
            End If

        Catch ex As Exception
            displayMessage("DISPLAY RACES ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    Private Sub DisplayBalance()

        If IsNothing(t) Then
            Exit Sub
        End If

        If getBalanceError Then
            Exit Sub
        End If

        ' For the UKTOTE organisation the label shows cash betting instead of an account balance.
        ' Otherwise a balance below 0.1 turns brown.
        If t.org.ToUpper = "UKTOTE" Then
            labBalance.Text = "CASH BETTING"
            labBalance.ForeColor = Color.White
        Else
            labBalance.Text = t.bal
            If t.bal < 0.1 Then
                labBalance.ForeColor = Color.Brown
            Else
                labBalance.ForeColor = Color.Yellow
            End If
        End If


        ' Processes pending window messages so the label change is painted before the caller
        ' continues.
        Application.DoEvents()
    End Sub

    Private Sub DisplayPools()

        Dim i As Integer = 1
        Dim j As Integer = 1

        ' Buttons and lists are cleared first, so when rdx is 0 they stay empty and SelectPool
        ' exits for every index.
        For i = 1 To 20
            bPool(i).Text = String.Empty
            bPool(i).BackColor = Color.Black
        Next

        plsA.Clear()
        pllA.Clear()
        lgsA.Clear()
        pmuA.Clear()
        pmbA.Clear()

        If rdx > 0 Then


            If di.tk(tdx).rc(rdx).pls.Trim <> "" Then
                Dim RPOOLS() As String = di.tk(tdx).rc(rdx).pls.Split(",")
                Dim PLSS() As String = di.tk(tdx).rc(rdx).pll.Split(",")
                ' Legs are split on ";" because each pool's leg entry is itself a comma list,
                ' which SelectPool splits later. The five fields are parallel, so entry i of each
                ' describes the same pool.
                Dim LGS() As String = di.tk(tdx).rc(rdx).lgs.Split(";")
                Dim PMU() As String = di.tk(tdx).rc(rdx).pmu.Split(",")
                Dim PMB() As String = di.tk(tdx).rc(rdx).pmb.Split(",")


                For i = 0 To RPOOLS.GetUpperBound(0)
                    plsA.Add(RPOOLS(i))
                    pllA.Add(PLSS(i))

                    lgsA.Add(LGS(i))
                    pmuA.Add(PMU(i))
                    pmbA.Add(PMB(i))

                Next
            End If

            Try
                ' Button j + 1 shows the upper-cased pool label pllA(j), matching the idx - 1
                ' lookup in SelectPool.
                For j = 0 To plsA.Count - 1
                    bPool(j + 1).Text = pllA(j).ToUpper()
                Next
            Catch ex As Exception
                displayMessage("DISPLAY POOLS ERROR", errorMessageDelaySeconds)
            End Try

        End If
    End Sub


    Private Sub bP1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles bP1.Paint, bP2.Paint, bP4.Paint, bP3.Paint, bP7.Paint, bP6.Paint, bP5.Paint, bP14.Paint, bP13.Paint, bP12.Paint, bP11.Paint, bP10.Paint, bP9.Paint, bP8.Paint, bP20.Paint, bP19.Paint, bP18.Paint, bP17.Paint, bP16.Paint, bP15.Paint
        If displayMinimums Then
            Dim min As String = String.Empty
            ' Each pool button's Tag holds its 1-based pool number, which is used to find its unit
            ' and stake entries.
            Dim idx As Integer = CType(sender.Tag, Integer)

            ' The font is created and disposed on every paint. The text is drawn at the button's
            ' top-left, only for buttons that have a pool.
            Using MyFont As Font = New Font("Arial", 7.0F, FontStyle.Regular, GraphicsUnit.Point)

                If (pmuA.Count > 0) And (idx <= pmuA.Count) Then
                    min = "UNIT " & pmuA(idx - 1) & "  STAKE " & pmbA(idx - 1)

                    e.Graphics.DrawString(min, MyFont, Brushes.Green, 1, 1)
                End If
            End Using
        End If
    End Sub
End Class
