' Handles a voucher panel: keypad buttons build an amount string in labAmount, and txtScan holds
' text of the form "v nid cid" that supplies the voucher ids. Issuing a voucher calls
' wsd.RequestVoucher and writes that form into txtScan. Cash is added, logged and printed only
' after displayVoucher's Qa.Answer returns True; a False answer cancels the voucher. The cash-out,
' balance, W2g and history buttons all read their ids back from txtScan, so each needs a scan or
' an issued voucher to have filled it first. Option Compare Text makes every string equality here
' case-insensitive, so "V" and "SUCCESS" also match.
Option Compare Text
Public Class ctlVoucher
    Private Sub ctlVoucher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with an empty amount so keypad presses build it from scratch, and puts focus on
        ' txtScan.
        labAmount.Text = ""
        txtScan.Focus()
    End Sub

    Private Sub btnRequestVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestVoucher.Click
        requestVoucher()
    End Sub
    Private Sub requestVoucher()
        Dim amount As Double = 0
        Dim cres As String = String.Empty
        ' Val gives 0 for an empty label or a lone ".", so both stop here before any web call;
        ' "0.5" passes as 0.5.
        If Val(labAmount.Text) = 0 Then
            ans = CInt(Qa.Answer("|||Amount must be greater than 0", Qax.Presets.onlyOK, "VOUCHER AMOUNT", 10, 10, 408, 496))
            Exit Sub
        End If
        If labAmount.Text = "" Then
            labAmount.Text = "0"
        End If
        amount = Convert.ToDouble(labAmount.Text)

        If amount > 0 Then

            Dim v As New MeldeVik.Voucher
            v = wsd.RequestVoucher(lid, amount)
            If v.exm = "success" Then
                ' Writes the same "v nid cid" form that a scan gives, so the other buttons can act
                ' on the new voucher straight away.
                txtScan.Text = "v " & v.vid.ToString & " " & v.cid.ToString
                ' The voucher already exists on the server here, so a False answer must cancel it
                ' by cid. Only a True answer adds the amount to the drawer total, logs it in the
                ' second CashRegisterAdd slot and prints it.
                If displayVoucher(v, 4) Then
                    CashCurr = CashCurr + Convert.ToDouble(v.amt)
                    TermA.DisplayCash()
                    TermA.CashRegisterAdd(v.lid, v.amt, 0, 0, 0, 0, 0)
                    PrintTicket.PrintVoucher(v)
                    v = New MeldeVik.Voucher
                    txtScan.Focus()
                Else
                    cres = wsd.cancelVoucher(v.cid)
                    Qa.Answer("CANCELED- " & v.cid.ToString, Qax.Presets.onlyOK, "VOUCHER", 10, 10, 408, 496)
                    Exit Sub
                End If
            Else
                Qa.Answer("||" & v.exm, Qax.Presets.onlyOK, "VOUCHER", 10, 10, 408, 496)
            End If
        Else
            Qa.Answer("Invalid amount", Qax.Presets.onlyOK, "VOUCHER", 10, 10, 408, 496)
        End If
    End Sub
    ''' <summary>
    ''' Builds one "|"-separated message, each row a label and a value split by "\", and passes n
    ''' straight through as the Qa.Answer preset. It returns that call's result, which
    ''' requestVoucher uses as confirmation and terminalCashOut ignores.
    ''' </summary>
    Private Function displayVoucher(ByVal vo As MeldeVik.Voucher, ByVal n As Integer) As Boolean
        Dim msg As String = String.Empty
        msg = "|VOUCHER        \" & vo.cid.ToString
        msg = msg & "|Organization   \" & t.org.ToUpper
        msg = msg & "|Group          \" & t.grp.ToUpper
        msg = msg & "|Venue          \" & vo.ven.ToUpper
        msg = msg & "|Date           \" & vo.sdt
        msg = msg & "|User           \" & vo.acc
        msg = msg & "|Pin            \" & vo.pin
        msg = msg & "|Paid           \" & vo.pay.ToString
        msg = msg & "|Balance        \" & vo.bal.ToString
        msg = msg & "|" & vo.exm
        If Qa.Answer(msg, n, "VOUCHER", 10, 10, 408, 496) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnVoucherTransactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoucherTransactions.Click
        ' The date range is asked for before the scan is checked. The results are copied into the
        ' shared sdt and edt just before the report call, and the third scan part is passed as
        ' text without parsing.
        If Qa.Answer("SELECT DATE RANGE", Qax.Presets.twoDatesOK, "Print Voucher Transaction History", 600, 20, 408, 496) = False Then Exit Sub

        Dim part() As String = txtScan.Text.Split(" ")
        If part.Length < 3 Then
            labVoucherError.Text = "Scan Voucher first.!"
            Exit Sub
        End If
        If part(0) = "v" Then
            labVoucherError.Text = String.Empty
            sdt = Qa.sDate
            edt = Qa.eDate
            PrintReport.PrintCIDTransactions(part(2))
        Else
            labVoucherError.Text = "Only vouchers accepted.!"
        End If

    End Sub

    Private Sub tmX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmX.Click
        ' Clears the entered amount; an empty label later counts as 0.
        labAmount.Text = ""
    End Sub

    Private Sub btnPeriod2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriod2.Click
        ' Keeps at most one decimal point: "1" then "." gives "1.", and a second "." is ignored.
        If labAmount.Text.Contains(".") Then Exit Sub
        labAmount.Text = labAmount.Text + "."
    End Sub



    ''' <summary>
    ''' Reads the two ids of a voucher scan "v nid cid"; False when a part is missing or not a number.
    ''' </summary>
    Private Function ReadScan(ByRef nid As Long, ByRef cid As Long) As Boolean
        Dim part() As String = txtScan.Text.Split(" ")
        ' AndAlso stops at the first failure, so a short scan never indexes past the array; "v 12
        ' 345" gives nid 12 and cid 345.
        Return part.Length >= 3 AndAlso Long.TryParse(part(1), nid) AndAlso Long.TryParse(part(2), cid)
    End Function

    Private Sub btnCashWithdrawl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashWithdrawl.Click
        terminalCashOut()
    End Sub
    Private Sub terminalCashOut()
        Dim nid As Long
        Dim cid As Long
        Dim amount As Double = 0
        If Not ReadScan(nid, cid) Then
            labVoucherBalance.Text = "Scan voucher please."
            Exit Sub
        Else
            labVoucherBalance.Text = ""
        End If


        ' Not binds looser than =, so this requires both ids to be non-zero.
        If Not nid = 0 And Not cid = 0 Then
            ba = New MeldeVik.balance
            ba = wsd.GetBalance(nid)
            If Not ba.exm = "success" Then
                labVoucherBalance.Text = ba.exm
                Exit Sub
            End If
            labVoucherBalance.Text = ba.bal

            If labAmount.Text = "" Then
                labAmount.Text = "0"
            End If
            amount = Convert.ToDouble(labAmount.Text)
            ' A blank or zero entry withdraws the full balance, and larger entries are capped:
            ' with a balance of 20, an entry of 50 becomes 20.
            If amount = 0 Then amount = ba.bal
            If amount > ba.bal Then amount = ba.bal
            Dim v As New MeldeVik.Voucher
            v = wsd.cashOut(nid, cid, t.lid, amount)

            displayVoucher(v, 0)
            ' When flg is 2 the receipt is shown, but no cash change, logging or printing follows.
            If v.flg = 2 Then
                Exit Sub
            End If
            ' The paid amount leaves the drawer total and is logged in the fourth CashRegisterAdd
            ' slot, with the whole scan text as the first argument.
            If v.pay > 0 Then
                CashCurr = CashCurr - v.pay
                TermA.DisplayCash()
                TermA.CashRegisterAdd(txtScan.Text, 0, 0, v.pay, 0, 0, 0)
                labVoucherBalance.Text = v.pay.ToString
            End If
            PrintTicket.PrintVoucherReceipt(v)
        Else
            ans = CInt(Qa.Answer("INVALID INPUT", Qax.Presets.onlyOK, "VOUCHER", 10, 10, 408, 496))
        End If
    End Sub

    Private Sub btnBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBalance.Click
        If txtScan.Text.Length > 0 Then
            Dim part() As String = txtScan.Text.Split(" ")
            Dim nid As Long
            ' Only the second part is needed here, so "v 12" is enough to look up a balance.
            If part.Length < 2 OrElse Not Long.TryParse(part(1), nid) Then
                labVoucherBalance.Text = "Scan voucher please."
                Exit Sub
            End If
            ba = New MeldeVik.balance
            ba = wsd.GetBalance(nid)
            labVoucherBalance.Text = ba.bal.ToString
        End If
    End Sub

    Private Sub btnW2gUnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnW2gUnLock.Click
        Dim nid As Long
        Dim cid As Long
        If Not ReadScan(nid, cid) Then
            Exit Sub
        End If
        If Not nid = 0 And Not cid = 0 Then
            ' The server's reply text is shown as is in the balance label.
            labVoucherBalance.Text = wsd.resolveW2gTransaction(nid, cid)
        End If
    End Sub

    Private Sub btnFindW2gTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindW2gTransaction.Click
        Dim i As Integer = 0
        Dim br As MeldeVik.BetReply
        Dim tr As New MeldeVik.Transactions
        Dim nid, cid As Long
        If Not ReadScan(nid, cid) Then Exit Sub
        If Not nid = 0 And Not cid = 0 Then
            tr = wsd.findW2gTransactions(cid)
            ' ntx sets how many entries of trx are read. Each entry becomes one BetReply with prm
            ' blank and tpl derived from tps by Tps2Tpl, and one W2g ticket is printed per entry.
            If tr.ntx > 0 Then
                For i = 0 To tr.ntx - 1
                    br = New MeldeVik.BetReply
                    br.amt = tr.trx(i).amt
                    br.bal = tr.trx(i).bal
                    br.btm = tr.trx(i).btm
                    br.cid = tr.trx(i).cid
                    br.cnt = tr.trx(i).cnt
                    br.dat = tr.trx(i).dat
                    br.dol = tr.trx(i).dol
                    br.exm = tr.trx(i).exm
                    br.prm = ""
                    br.rac = tr.trx(i).rac
                    br.ser = tr.trx(i).ser
                    br.sig = tr.trx(i).sig
                    br.spt = tr.trx(i).spt
                    br.tid = tr.trx(i).tid
                    br.tpl = Tps2Tpl(tr.trx(i).tps)
                    br.tps = tr.trx(i).tps
                    br.trk = tr.trx(i).trk
                    br.txt = tr.trx(i).txt
                    PrintTicket.PrintW2gTicket(br)
                Next
            End If
        End If
    End Sub

    Private Sub tm0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tm0.Click, tm1.Click, tm2.Click, tm3.Click, tm4.Click, tm5.Click, tm6.Click, tm7.Click, tm8.Click, tm9.Click
        ' Ten digit buttons share this handler, and the digit comes from each button's Tag;
        ' tapping 1 and then 2 turns "" into "12".
        Dim i As Int32 = CType(sender, Control).Tag
        labAmount.Text = labAmount.Text + i.ToString
    End Sub
End Class
