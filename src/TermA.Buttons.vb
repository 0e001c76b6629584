' Event handlers and helpers for the TermA form's buttons, labels and ticket box: they open and
' close overlay panels, build and display the bet string, send bets, and look up, pay or cancel
' tickets through wsd. Grouped buttons share one handler, which reads the pressed button's Tag as
' an integer and passes it to a Select/call routine. A bet goes through btnSet (normalises txt and
' sets BetSet), then btnSend (SendBet posts it, records it, updates cash and prints), then
' DoResetBet. The handlers share form state such as txt, BetSet, dol, CashCurr,
' AccumBets/AccumPays, ldd, inVoucherMode and vid. Option Compare Text makes every = string test
' and Select Case in the file case-insensitive.
Option Compare Text

Imports Softgroup.NetResize

Partial Public Class TermA
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Toggles the ctlScratch overlay, using btnScratch's Brown back colour as the "open" flag, and
    ''' does nothing while tdx is 0. The overlay sits at bP11 and stretches to bP1's right edge. For
    ''' example, bP11.Left 100, bP1.Left 500 and bP1.Width 60 give a width of 460.
    ''' </summary>
    Private Sub DisplayScratches()
        If Not tdx = 0 Then
            If btnScratch.BackColor = Color.Brown Then
                btnScratch.BackColor = Color.FromArgb(30, 30, 30)
                ' Closing removes the overlay from the form and restores the dark button colour.
                ' The next open creates a fresh ctlScratch.
                Me.Controls.Remove(scr)
            Else
                btnScratch.BackColor = Color.Brown
                scr = New ctlScratch
                Me.Controls.Add(scr)
                scr.BringToFront()
                scr.Location = bP11.Location
                scr.Width = bP1.Left + bP1.Width - bP11.Left
            End If
            focusTxtTicket()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the three cash labels from CashOpen and CashCurr, then calls TerminalInfo("PUT").
    ''' </summary>
    Public Sub DisplayCash()

        labCashOpen.Text = CashOpen.ToString("N")

        ' Zero, negative and sub-cent balances show in brown. Anything of 0.01 or more shows in
        ' green.
        If CashCurr < 0.01 Then
            labCashCurr.ForeColor = Color.Brown
        Else
            labCashCurr.ForeColor = Color.Green
        End If

        labCashCurr.Text = CashCurr.ToString("N")
        ' Difference is current minus opening. For example, 150 against an opening of 200 shows
        ' -50.00.
        labCashDiff.Text = (CashCurr - CashOpen).ToString("N")

        ' Lets the labels repaint before TerminalInfo runs.
        System.Windows.Forms.Application.DoEvents()

        TerminalInfo("PUT")

        focusTxtTicket()

    End Sub

    ''' <summary>
    ''' Turns the raw keyed bet in txt into readable text and shows it in the bet label together
    ''' with type, pool, count, unit and total.
    ''' </summary>
    Private Sub ShowBetText()
        Dim i As Integer = 0
        Dim bet As String = String.Empty
        Dim x As Integer = 0
        Dim pst1 As String = String.Empty
        Dim pst2 As String = String.Empty
        Dim pst As String = String.Empty
        Dim prx As String

        ' Len returns 0 for an empty or Nothing txt, so the loop is skipped and only the header
        ' part is built.
        x = len(txt)

        If x > 0 Then
            For i = 0 To x - 1
                pst2 = txt.Substring(i, 1)
                ' pst remembers the previous kind of character. "/" and "#" set it to "/", so the
                ' next code is appended without a comma. "*" becomes "F" and leaves pst unchanged.
                ' Any other character goes through PostCodec(0, c) and gets a leading comma unless
                ' it is the first character or follows a separator. For example, "12/3" gives
                ' c1,c2/c3, where cN is PostCodec(0, N).
                Select Case pst2
                    Case "*"
                        pst1 += "F"
                    Case "/"
                        pst1 += pst2
                        pst = "/"
                    Case "#"
                        pst1 += "ALL"
                        pst = "/"
                    Case Else
                        If pst1 = "" Then
                            pst1 += PostCodec(0, pst2)
                        ElseIf pst = "/" Then
                            pst1 += PostCodec(0, pst2)
                        Else
                            pst1 += "," + PostCodec(0, pst2)
                        End If
                        pst = pst2
                End Select

            Next
        End If

        prx = prm

        ' Value-only bets replace the pool name with "VO" in the display.
        If vOnly Then
            prx = "VO"
        End If

        ' Produces, for example, "EX-w c1,c2   (2 @ 1.50) = 3.00" when tps is EX, prm is W,
        ' BetCount is 2, dol is 1.5 and amt is 3.
        bet = tps + "-" + prx.ToLower + " " + pst1 + "   (" + BetCount.ToString + " @ " + dol.ToString("0.00") + ")"
        bet = bet + " = " + amt.ToString("0.00")
        ' Text longer than 65 characters widens the bet label before it is shown.
        If bet.Length > 65 Then expandBetLabel(True)
        showBetString(bet)
        focusTxtTicket()

    End Sub

    Private Sub btnAllData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAllData.Click
        RefreshData()
    End Sub

    Private Sub btnCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCash.Click
        EditCashDrawer()
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        SubmitTicket(False)
    End Sub

    Private Sub bX1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bX2.Click, bX5.Click, bX4.Click, bX3.Click, bX1.Click, bX6.Click
        Dim iprt As Integer = 0

        ' CInt needs each grouped button's Tag to hold an integer value. The same rule applies to
        ' every Tag-driven handler below.
        iprt = CInt(DirectCast(sender, Control).Tag)

        SelectPrint(iprt)
    End Sub

    Private Sub btnScratch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScratch.Click
        Call DisplayScratches()
    End Sub

    Private Sub btnSig1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSig1.Click, btnSig2.Click
        Dim iSig As Integer = 0

        iSig = CInt(DirectCast(sender, Control).Tag)

        SelectSig(iSig)
    End Sub

    Private Sub btnSport1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSport1.Click, btnSport5.Click, btnSport4.Click, btnSport3.Click, btnSport2.Click
        Dim iSpt As Integer = 0

        iSpt = CInt(DirectCast(sender, Control).Tag)

        SelectSport(iSpt)
    End Sub

    ''' <summary>
    ''' All 36 track buttons share this handler, and each Tag is the index passed to SelectTrack.
    ''' </summary>
    Private Sub bT1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bT2.Click, bT3.Click, bT4.Click, bT5.Click, bT6.Click, bT7.Click, bT1.Click, bT8.Click, bT9.Click, bT10.Click, bT11.Click, bT12.Click, _
                                                                                bT13.Click, bT14.Click, bT15.Click, bT16.Click, bT17.Click, bT18.Click, bT19.Click, bT20.Click, bT21.Click, bT22.Click, bT23.Click, bT24.Click, _
                                                                                bT25.Click, bT26.Click, bT27.Click, bT28.Click, bT29.Click, bT30.Click, bT31.Click, bT32.Click, bT33.Click, bT34.Click, bT35.Click, bT36.Click
        Dim iTrk As Integer = 0

        iTrk = CInt(DirectCast(sender, Control).Tag)

        SelectTrack(iTrk)

    End Sub

    Private Sub bRace1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bRace2.Click, bRace3.Click, bRace4.Click, bRace5.Click, bRace6.Click, bRace1.Click, bRace7.Click, bRace8.Click, bRace9.Click, bRace10.Click, _
                                                                                bRace11.Click, bRace12.Click, bRace13.Click, bRace14.Click, bRace15.Click, bRace16.Click, bRace17.Click, bRace18.Click, bRace19.Click, bRace20.Click
        Dim iRac As Integer = 0

        iRac = CInt(DirectCast(sender, Control).Tag)

        SelectRace(iRac)

    End Sub

    Private Sub bP1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bP20.Click, bP19.Click, bP18.Click, bP17.Click, bP16.Click, bP15.Click, bP14.Click, bP13.Click, bP12.Click, bP11.Click, _
                                                                                bP2.Click, bP3.Click, bP4.Click, bP5.Click, bP6.Click, bP7.Click, bP8.Click, bP9.Click, bP10.Click, bP1.Click
        Dim iPool As Integer = 0

        iPool = CInt(DirectCast(sender, Control).Tag)

        SelectPool(iPool)

    End Sub

    Private Sub btnResult_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResult.Click

        ' Results need a selected track index. With tdx at 0 only an error message appears.
        If tdx = 0 Then
            displayMessage("SELECT AFT/EVE, SPORT, TRACK FIRST.!", errorMessageDelaySeconds)
            Exit Sub
        End If

        ' Uses rst.Created as the toggle. When no live Results window exists, a new one is
        ' created, shown and subscribed to resultClose. Otherwise the window is disposed,
        ' unsubscribed and the button darkened.
        If Not rst.Created Then
            btnResult.BackColor = Color.Brown
            rst = New Results
            rst.DisplayAresult()
            rst.Show()
            AddHandler rst.resultClose, AddressOf resultCloseDelegate
        Else
            btnResult.BackColor = Color.FromArgb(30, 30, 30)
            rst.Dispose()
            RemoveHandler rst.resultClose, AddressOf resultCloseDelegate
        End If
        focusTxtTicket()
    End Sub

    Private Sub btnXText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnXText.Click
        txtTicketText(String.Empty)
        focusTxtTicket()
    End Sub

    Private Sub txtTicket_GotFocus(sender As Object, e As EventArgs) Handles txtTicket.GotFocus
        ' Focusing the ticket box clears it, except in voucher mode, where the typed voucher text
        ' has to stay.
        If Not inVoucherMode Then txtTicketText(String.Empty)
    End Sub

    Private Sub btnReg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReg.Click
        DoPrintCashRegister()
    End Sub

    Private Sub btnToolTip_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnToolTip.Click
        setToolTip()
    End Sub

    Private Sub btnPotsMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPotsMode.Click
        ' Flips pots mode. selectPots only applies it when the sport is T or H.
        potsMode = Not potsMode
        selectPots()
    End Sub

    Private Sub selectPots()
        If spt = "T" Or spt = "H" Then
            If potsMode Then
                setPotsMode(True)
                ' For company SEW, entering pots mode also clears the pots label.
                If cmy = "SEW" Then labPotsText(False, "")
            Else
                setPotsMode(False)
            End If
            ChangeUp()
        End If
        focusTxtTicket()
    End Sub

    Private Sub btnProgram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnProgram.Click
        DoPrintProgram()
    End Sub

    ''' <summary>
    ''' The Tag indexes both t.uv (unit values) and bDol (the twelve unit buttons).
    ''' </summary>
    Private Sub d1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles d1.Click, d10.Click, d11.Click, d12.Click, d2.Click, d3.Click, d4.Click, d5.Click, d6.Click, d7.Click, d8.Click, d9.Click
        Dim iDol As Integer = CInt(DirectCast(sender, Control).Tag)
        ' After bPlus sets UnitPlus, the chosen unit is added to dol instead of replacing it, and
        ' the flag is cleared so the next press replaces again. For example, dol 2 followed by
        ' plus and a unit of 0.5 gives 2.5.
        If UnitPlus Then
            dol += t.uv(iDol)
            UnitPlus = False
        Else
            dol = t.uv(iDol)
        End If
        dol = Math.Round(dol, 2)
        ' Resets all twelve unit buttons to dark, then highlights only the one chosen.
        For i As Integer = 1 To 12
            bDol(i).BackColor = Color.FromArgb(20, 20, 20)
        Next
        bDol(iDol).BackColor = SelectColor
        ShowBetText()
    End Sub

    Private Sub T1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T1.Click, T2.Click, T3.Click, T4.Click, T5.Click
        Dim iTyp As Integer = CInt(DirectCast(sender, Control).Tag)
        callWith(iTyp)
    End Sub

    Private Sub bPlus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bPlus.Click
        ' Once a bet is set the unit can no longer change, so plus is ignored.
        If BetSet Then Exit Sub

        UnitPlus = True
        focusTxtTicket()
    End Sub
    Private Sub bPlus_MouseUp(sender As Object, e As MouseEventArgs) Handles bPlus.MouseUp
        ' A right click opens keyPad as an alternative to the plus behaviour.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            keyPad.Show()
        End If
    End Sub

    Private Sub btnA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnA.Click
        TrackSetHigh = Not TrackSetHigh

        displayTrackSet()
    End Sub

    Private Sub btnStatform_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStatform.Click
        DoPrintStatform()
    End Sub

    ''' <summary>
    ''' Finalises the keyed bet. It encodes txt, marks BetSet and swaps the Set button for Send.
    ''' </summary>
    Private Sub btnSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSet.Click
        ' Refuses an empty bet, a bet that starts with "/", and a bet whose legs are incomplete.
        ' For example, with rmx 3, rlx 1 gives 2 < 3 and the method exits, while rlx 2 continues.
        If txt = "" Then Exit Sub
        If rlx + 1 < rmx Then Exit Sub
        If txt.StartsWith("/") Then Exit Sub

        Dim pts As String = ""
        Dim ptx As String = ""

        If txt.EndsWith("/") Then txt = txt.Remove(txt.Length - 1, 1)   'clean the bet

        ' CheckBet and ShowBetText recompute BetCount, which is checked next. A count of 0 turns
        ' the bet text brown and leaves BetSet false.
        CheckBet(False) 'assure legs are correct

        ShowBetText() 'display the text 

        If BetCount = 0 Then
            labBetTextForeColor(Color.Brown) : Exit Sub
        Else
            labBetTextForeColor(Color.White)
        End If

        Dim x As Integer = len(txt)

        ' Every character of txt, including "/", is passed through PostCodec and joined with
        ' commas.
        For i As Integer = 0 To x - 1
            ptx = txt.Substring(i, 1)
            ptx = PostCodec(0, ptx)
            If pts = "" Then
                pts = ptx
            Else
                pts = pts + "," + ptx
            End If
        Next

        ' If PostCodec returns "/" unchanged, "12/3" becomes c1,c2,/,c3 and this collapses it to
        ' c1,c2/c3. From here on txt holds the encoded form.
        pts = pts.Replace(",/,", "/")
        txt = pts
        BetSet = True
        backupBetVisible(False)
        btnSetBet(False)
        btnSendBet(True)

    End Sub

    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSend.Click
        ' Nothing is sent until btnSet has marked the bet as set.
        If Not BetSet Then Exit Sub

        ' cardBothJPPP is a one-shot flag. For company ATR it causes an extra SendBet first, a
        ' short wait, and a switch of tps to J4 for tracks whose nat is "IE" or to J6 otherwise.
        ' The second bet is then sent by the SendBet below.
        If cardBothJPPP Then
            cardBothJPPP = False
            If cmy = "ATR" Then
                SendBet()
                WaitAbit(1)
                If di.tk(tdx).nat = "IE" Then
                    tps = "J4"
                Else
                    tps = "J6"
                End If
            End If
        End If

        SendBet()
        ' Runs after every send attempt, including a failed one, so the entry state is reset
        ' either way.
        DoResetBet()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        SubmitTicket(True)
    End Sub

    Private Sub btnCancelLastBet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelLastBet.Click
        ' The Tag holds the serial of the last successful bet (stored by SendBet). The serial is
        ' placed in the ticket box so the operator can cancel it with btnCancel.
        If btnCancelLastBet.Tag.ToString.Length > 1 Then txtTicketText(btnCancelLastBet.Tag)
    End Sub

    Private Sub btnVoucher_Click(sender As Object, e As EventArgs) Handles btnVoucher.Click

        ' Terminal type "A" toggles a ctlVoucher overlay at d12, using Green as the open flag.
        ' Company SEW instead toggles a separate batchBetting window, using Brown as the open
        ' flag. Any other terminal does nothing here.
        If t.typ = "A" Then
            If btnVoucher.BackColor = Color.Green Then
                btnVoucher.BackColor = Color.FromArgb(30, 30, 30)
                Me.Controls.Remove(voc)
            Else
                btnVoucher.BackColor = Color.Green
                voc = New ctlVoucher
                Me.Controls.Add(voc)
                voc.BringToFront()
                voc.Location = d12.Location
            End If
        ElseIf cmy = "SEW" Then
            If btnVoucher.BackColor = Color.Brown Then
                btnVoucher.BackColor = Color.Empty
                bat.Close()
                bat.Dispose()
            Else
                btnVoucher.BackColor = Color.Brown
                bat = New batchBetting
                bat.BringToFront()
                bat.Show()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same toggle pattern and placement as the scratches overlay, but for ctlTicket. Brown marks
    ''' it as open.
    ''' </summary>
    Private Sub btnTicket_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTicket.Click
        If btnTicket.BackColor = Color.Brown Then
            Me.Controls.Remove(srv)
            btnTicket.BackColor = Color.FromArgb(30, 30, 30)
        Else
            srv = New ctlTicket
            Me.Controls.Add(srv)
            srv.BringToFront()
            srv.Location = bP11.Location
            srv.Width = bP1.Left + bP1.Width - bP11.Left
            btnTicket.BackColor = Color.Brown
        End If
        focusTxtTicket()
    End Sub

    ''' <summary>
    ''' Removes the last entered character of an unset bet.
    ''' </summary>
    Private Sub btnBackupBet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackupBet.Click
        If BetSet Then Exit Sub

        Dim cur As String = txt

        ' A trailing "/" means the last leg separator is being removed. The method steps back one
        ' leg, reloads its race from LegList and refreshes the posts and leg label. rlx never goes
        ' below 1.
        If cur.EndsWith("/") Then
            If rlx > 1 Then
                rlx -= 1
                rcx = LegList(rlx)
                DisplayPosts()
                labLegs.Text = "Enter Leg  " + rlx.ToString + " of " + rmx.ToString + "   Race " + rcx.ToString
            End If
        ElseIf Not (soc Is Nothing OrElse Not soc.Created) Then
            soc.backupBet()
        End If

        ' Drops the last character and then any comma left behind. For example, "c1,c2" becomes
        ' "c1," and then "c1".
        cur = cur.Substring(0, txt.Length - 1)  'remove last character

        If cur.EndsWith(",") Then
            cur = cur.Substring(0, cur.Length - 1)  'remove last character
        End If

        txt = cur
        ShowBetText()

        ' An emptied bet hides the backup button and clears the leg label.
        If cur.Length = 0 Then
            backupBetVisible(False)
            labLegs.Text = ""
        End If

    End Sub

    Private Sub btnSoccerSlip_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSoccerSlip.Click
        If trk = "" Then Exit Sub
        ' A soccer slip prints only when a track is set and the sport is J.
        If spt = "J" Then pntReport.PrintSoccerSlip()
        focusTxtTicket()
    End Sub

    Private Sub btnTech_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTech.Click
        ' Passes a web address to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("https://www.join.me/")
        focusTxtTicket()
    End Sub

    Private Sub btnReg_MouseUp(sender As Object, e As MouseEventArgs) Handles btnReg.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click on the register button shows or hides the mark reader list.
            lstMarkReader.Visible = Not lstMarkReader.Visible
        End If
    End Sub

    ''' <summary>
    ''' When displayPostTime is on, each track button is overlaid with the post time of its track's
    ''' current race.
    ''' </summary>
    Private Sub bT1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles bT1.Paint, bT9.Paint, bT8.Paint, bT7.Paint, bT6.Paint, bT5.Paint, bT4.Paint, bT3.Paint, _
                                                                                     bT2.Paint, bT17.Paint, bT16.Paint, bT15.Paint, bT14.Paint, bT13.Paint, bT12.Paint, bT11.Paint, bT10.Paint, bT19.Paint, bT18.Paint, bT27.Paint, bT26.Paint, _
                                                                                     bT25.Paint, bT24.Paint, bT23.Paint, bT22.Paint, bT21.Paint, bT20.Paint, bT35.Paint, bT34.Paint, bT33.Paint, bT32.Paint, bT31.Paint, bT30.Paint, bT29.Paint, bT28.Paint, bT36.Paint
        If displayPostTime Then
            Dim itrk As Integer = CInt(DirectCast(sender, Control).Tag)
            If Not (trkArray Is Nothing) Then
                Dim strk As String = String.Empty
                ' trkArray maps the button's Tag to an index in di.tk. A value of 0 means no track
                ' is on that button and nothing is drawn.
                Dim iTa As Integer = trkArray(itrk)
                If iTa > 0 Then
                    If Not (di.tk(iTa).rc Is Nothing) Then
                        ' Only current-race numbers from 1 to 98 are looked up in rc.
                        If di.tk(iTa).crc > 0 And di.tk(iTa).crc < 99 Then
                            strk = di.tk(iTa).rc(di.tk(iTa).crc).ptm
                            Dim myGraphic As System.Drawing.Graphics
                            Dim mySize As SizeF
                            myGraphic = bT1.CreateGraphics()
                            mySize = myGraphic.MeasureString(strk, Me.Font)
                            ' The time is drawn in SeaGreen, right-aligned 10 pixels from bT1's
                            ' width. For example, a width of 120 and a text width of 40 put it at
                            ' x = 70.
                            e.Graphics.DrawString(strk, Me.Font, Brushes.SeaGreen, bT1.Width - mySize.Width - 10, 1)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtTicket_TextChanged(sender As Object, e As EventArgs) Handles txtTicket.TextChanged
        ' The local t here is the ticket text and hides the form-level t within this handler.
        Dim t As String = txtTicket.Text
        ' Only text starting with "v" (any case) and exactly 14 characters long switches voucher
        ' mode on. The id is the second space-separated part, and vid is 0 if there is none or it
        ' does not parse.
        If t.ToLower.StartsWith("v") Then
            ' A "v" text of any other length leaves inVoucherMode and vid as they were.
            If t.Length = 14 Then
                inVoucherMode = True
                btnXText.BackColor = Color.Brown
                Dim teams() As String = txtTicket.Text.Split(" ")
                If teams.Length > 1 Then Long.TryParse(teams(1), vid) Else vid = 0
            End If
        Else
            ' Any text not starting with "v" leaves voucher mode and clears vid, so later sends
            ' use the terminal's own account.
            btnXText.BackColor = Color.FromArgb(30, 30, 30)
            inVoucherMode = False
            vid = 0
        End If
    End Sub

    Private Sub postMouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
    Handles b2.MouseLeave, b3.MouseLeave, b4.MouseLeave, b5.MouseLeave, b6.MouseLeave, b7.MouseLeave, b8.MouseLeave, b9.MouseLeave, b10.MouseLeave, b11.MouseLeave, b12.MouseLeave, _
    b13.MouseLeave, b14.MouseLeave, b15.MouseLeave, b16.MouseLeave, b17.MouseLeave, b18.MouseLeave, b19.MouseLeave, b20.MouseLeave, b21.MouseLeave, b22.MouseLeave, _
    b23.MouseLeave, b24.MouseLeave, b25.MouseLeave, b26.MouseLeave, b27.MouseLeave, b28.MouseLeave, b29.MouseLeave, b30.MouseLeave, b31.MouseLeave, b32.MouseLeave, _
    b33.MouseLeave, b34.MouseLeave, b35.MouseLeave, b36.MouseLeave, b37.MouseLeave, b38.MouseLeave, b39.MouseLeave, b40.MouseLeave, b1.MouseLeave

        ' Leaving a post button clears the runner name.
        labRunner.Text = ""

    End Sub
    Private Sub postMouseHover(ByVal sender As Object, ByVal e As EventArgs) _
    Handles b2.MouseHover, b3.MouseHover, b4.MouseHover, b5.MouseHover, b6.MouseHover, b7.MouseHover, b8.MouseHover, b9.MouseHover, b10.MouseHover, b11.MouseHover, b12.MouseHover, _
    b13.MouseHover, b14.MouseHover, b15.MouseHover, b16.MouseHover, b17.MouseHover, b18.MouseHover, b19.MouseHover, b20.MouseHover, b21.MouseHover, b22.MouseHover, _
    b23.MouseHover, b24.MouseHover, b25.MouseHover, b26.MouseHover, b27.MouseHover, b28.MouseHover, b29.MouseHover, b30.MouseHover, b31.MouseHover, b32.MouseHover, _
    b33.MouseHover, b34.MouseHover, b35.MouseHover, b36.MouseHover, b37.MouseHover, b38.MouseHover, b39.MouseHover, b40.MouseHover, b1.MouseHover

        ' The Tag is the post number. Posts above mrn have no runner and show a blank label.
        Dim ipst As Integer = CInt(DirectCast(sender, Control).Tag)
        If ipst > mrn Then
            labRunner.Text = ""
        Else
            ' Names over 50 characters use the 12-point font instead of 14 so they fit. The label
            ' reads "number-name".
            If Runner(ipst).Length > 50 Then
                labRunner.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            Else
                labRunner.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
            End If
            labRunner.Text = ipst.ToString + "-" + Runner(ipst)
        End If

    End Sub

    Private Sub labAmt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles labAmt.MouseUp, Label18.MouseUp

        ' A left click on the amount label or Label18 zeroes the accumulated bet and pay totals
        ' and blanks the label.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            AccumBets = 0 : AccumPays = 0
            labAmt.BackColor = Color.Black : labAmt.ForeColor = Color.White
            labAmt.Text = ""
        End If

    End Sub

    Private Sub lab2_Click(sender As Object, e As EventArgs) Handles labBetText.Click
        expandBetLabel(True)
    End Sub

    Private Sub labBalance_Click(sender As Object, e As EventArgs) Handles labBalance.Click
        ' The balance panel opens only when checkOblanix succeeds. It is then placed at (4, 55)
        ' and its balance is fetched.
        If checkOblanix() Then
            Me.oblanix.Show()
            Me.oblanix.BringToFront()
            Me.oblanix.Location = New Point(4, 55)
            Me.oblanix.getOblanixBalance()
        End If
    End Sub

    ''' <summary>
    ''' Stores the value-only flag and shows it as a green T5 button.
    ''' </summary>
    Private Sub setVonly(ByVal b As Boolean)
        vOnly = b
        If vOnly Then
            T5.BackColor = Color.Green
        Else
            T5.BackColor = Color.FromArgb(20, 20, 20)
        End If
    End Sub

    ''' <summary>
    ''' Builds a BetReply from the form state, posts it with wsd.PlaceBetX, and on success records,
    ''' accounts for and prints the bet.
    ''' </summary>
    Private Sub SendBet()
        ' The send button is turned off before the request is made.
        btnSendBet(False)
        Dim s As New MeldeVik.BetReply
        s.tid = tid
        s.trk = trk
        s.dat = dat
        s.sig = sig
        s.rac = rac
        ' Value-only forces prm to "VO" and won to 1. setVonly(False) then clears the flag, so it
        ' applies to this bet only.
        If vOnly Then
            prm = "VO"
            s.won = 1
        Else
            s.won = 0
        End If
        setVonly(False)
        s.dol = Math.Round(dol, 2)
        s.prm = prm
        s.cnt = BetCount
        s.tps = tps
        s.txt = txt
        s.spt = spt
        s.amt = amt
        s.bal = t.bal
        Dim oSend As Terminals.sending = New Terminals.sending
        Try
            ' ldd picks the account: the voucher id in voucher mode, otherwise the terminal's
            ' t.lid. SubmitTicket later reuses the same ldd.
            If inVoucherMode Then
                ldd = vid
            Else
                ldd = t.lid
            End If
            Me.Controls.Add(oSend)
            oSend.BringToFront()
            oSend.Location = d12.Location
            oSend.Width = bT19.Left - d12.Left
            ' The "sending" overlay is added and painted before the call to PlaceBetX.
            System.Windows.Forms.Application.DoEvents()
            s = wsd.PlaceBetX(ldd, s, t.exr)
            If Not (oSend Is Nothing OrElse Not oSend.Created) Then Me.Controls.Remove(oSend)
            ' A case-insensitive "success" counts as placed. Anything else shows a NO BET dialog
            ' built from the track, the race and exm.
            If s.exm = "success" Then
                ' Bet total includes stx. For example, amt 10 and stx 0.5 add 10.5 to AccumBets
                ' and later to CashCurr.
                AccumBets += s.amt + s.stx
                DisplayNet()
                ' Any "41" in the stored text is replaced with "F" before the transaction is
                ' saved.
                s.txt = s.txt.Replace("41", "F")
                StoreTransactions(s)
                btnCancelLastBet.Tag = s.ser.ToString
                ' Voucher bets skip the balance, cash drawer and register updates. When tot is 1
                ' the balance is re-fetched from the oblanix panel; otherwise it comes from the
                ' reply.
                If Not inVoucherMode Then
                    If s.tot = 1 Then
                        Me.oblanix.getOblanixBalance()
                    Else
                        t.bal = s.bal
                        DisplayBalance()
                    End If
                    CashCurr += s.amt + s.stx
                    DisplayCash()
                    CashRegisterAdd(s.ser, s.amt, s.stx, 0, 0, 0, 0)
                End If
                ' Terminal type W never prints a bet ticket.
                If Not t.typ.ToUpper = "W" Then
                    pntTicket.PrintBetTicket(s)
                End If
            Else
                Dim a As String = "NO BET|" + s.trk + "|Race " + s.rac.ToString + "||" + s.exm
                ans = Qa.Answer(a, Qax.Presets.onlyOK, "", 600, 200, 408, 496)
            End If
        Catch ex As Exception
            ' On an exception the overlay is removed and the bet text is shown in an error
            ' message.
            Me.Controls.Remove(oSend)
            displayMessage("SEND BET ERROR  " + s.txt, errorMessageDelaySeconds)
        End Try

        focusTxtTicket()
        expandBetLabel(False)

    End Sub

    ''' <summary>
    ''' Looks up the serial typed in txtTicket with wsd.GetBetStatus for account ldd. It then pays,
    ''' cancels, shows the ticket in a panel, or prints a receipt.
    ''' </summary>
    Private Sub SubmitTicket(ByVal iCancel As Boolean)
        Try
            Dim s As MeldeVik.transactioninfo
            Dim tamt, tpay As Double
            tamt = 0 : tpay = 0
            Dim Bet As String = txtTicket.Text.Trim
            If Bet = "" Then Exit Sub

            Dim ser As String = Bet
            Dim v As String = t.ven
            s = New MeldeVik.transactioninfo
            s = wsd.GetBetStatus(ldd, v, dat, ser, iCancel)

            ' In VB a string = Nothing test is also true for "", so an empty exm is treated as
            ' success.
            If s.exm = Nothing Or s.exm = "success" Then

                ' A cid other than 0 skips all cash handling and only prints the receipt.
                If s.cid = 0 Then
                    If iCancel Then
                        ' Cancel refunds rfd plus stx out of the drawer and zeroes amt before the
                        ' receipt. Displays and the register entry are updated only when ldd is
                        ' the terminal's own account.
                        AccumPays += s.rfd + s.stx
                        CashCurr -= s.rfd + s.stx
                        s.amt = 0
                        txtTicketText(String.Empty)
                        If ldd = t.lid Then
                            DisplayBalance()
                            DisplayCash()
                            DisplayNet()
                            Application.DoEvents()
                            CashRegisterAdd(s.ser, 0, 0, 0, 0, s.rfd, t.sxx * s.rfd)
                        End If
                        If Not t.typ.ToUpper = "W" Then
                            pntTicket.PrintReceipt(s, iCancel)
                        End If
                    Else

                        If s.flg = 2 Then   'cashAble tickets with no processing
                            ' Flag 2 is paid at once, minus a t.exx share. For example, pay 100
                            ' and exx 0.05 give tpay 5 and a paid amount of 95.
                            tpay = Math.Round(t.exx * s.pay, 2)
                            s.pay = Math.Round(s.pay - tpay, 2)
                            ' A balance reported as "VIRTUAL" (any case) is not stored.
                            If Not s.bal.ToUpper = "VIRTUAL" Then
                                t.bal = s.bal
                            End If
                            ' Cash paid out is pay plus refund plus t.sxx times refund. For
                            ' example, 95 + 10 + 0.1 × 10 = 106.
                            AccumPays += s.pay + s.rfd + (t.sxx * s.rfd)
                            CashCurr -= s.pay + s.rfd + (t.sxx * s.rfd)
                            txtTicketText(String.Empty)
                            If ldd = t.lid Then
                                DisplayBalance()
                                DisplayCash()
                                DisplayNet()
                                Application.DoEvents()
                                CashRegisterAdd(s.ser, 0, 0, s.pay, tpay, s.rfd, t.sxx * s.rfd)
                            End If
                            If Not t.typ.ToUpper = "W" Then
                                pntTicket.PrintReceipt(s, iCancel)
                            End If
                        Else
                            ' Other flags show the ticket in a ctlTransaction panel. Any earlier
                            ' panel is removed first, and the handler lets the panel remove itself
                            ' when it finishes.
                            transactionControlRemoveDelegate()
                            tkt = New ctlTransaction
                            Me.Controls.Add(tkt)
                            tkt.BringToFront()
                            tkt.cancel = iCancel
                            tkt.displayTicket(s)
                            tkt.Location = bP11.Location
                            tkt.Width = bP1.Left + bP1.Width - bP11.Left
                            AddHandler tkt.transactionControlRemove, AddressOf transactionControlRemoveDelegate
                        End If
                    End If

                Else
                    pntTicket.PrintReceipt(s, iCancel)
                End If
            Else
                ' Service errors and exceptions both show a message. The service-error path also
                ' clears the ticket box.
                displayMessage("GETBETSTATUS ERROR " + s.exm.ToUpper, errorMessageDelaySeconds)
                txtTicketText(String.Empty)
            End If

        Catch ex As Exception
            displayMessage("SUBMIT TICKET ERROR", errorMessageDelaySeconds)
        End Try

        focusTxtTicket()

    End Sub

    ''' <summary>
    ''' Switches tooltips on or off and marks the state with the button colour.
    ''' </summary>
    Private Sub setToolTip()
        ToolTip1.Active = Not ToolTip1.Active
        If ToolTip1.Active Then
            btnToolTip.BackColor = SelectColor
        Else
            btnToolTip.BackColor = Color.FromArgb(30, 30, 30)
        End If
        focusTxtTicket()
    End Sub

End Class
