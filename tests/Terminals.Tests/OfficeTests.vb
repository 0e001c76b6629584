''' <summary>Cash drawer, ticket setup, vouchers, the SEW account panel and the reports.</summary>
Public Class OfficeTests

    ''' <summary>
    ''' Presses, for each character of digits, the one button named prefix plus that character,
    ''' searched through all nested controls of panel. Single makes the test fail if a name matches
    ''' no button or several.
    ''' </summary>
    Private Shared Sub Keys(ByVal panel As Control, ByVal prefix As String, ByVal digits As String)
        For Each d As Char In digits
            Harness.Click(panel.Controls.Find(prefix & d, True).OfType(Of Button).Single)
        Next
    End Sub

    <Fact>
    Public Sub CashDrawerRefusesAWrongPinThenRunsAShift()
        Harness.SignIn(1001, "SEW")
        File.Delete(AppPath & "\cash\cashRegister.txt")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Click(f.btnCash)
                       Dim csh As ctlCash = f.Controls.OfType(Of ctlCash).Single
                       ' PIN 9999 is refused: "InCorrect Pin" is shown and neither shift button
                       ' appears.
                       Keys(csh, "btn", "9999") : Harness.Click(csh.btnEnter)
                       Assert.Equal("InCorrect Pin", csh.labCash.Text)
                       Assert.False(csh.btnStartShift.Visible Or csh.btnEndShift.Visible)
                       ' Two btnCash clicks close and reopen the panel, so the new ctlCash has to
                       ' be found again.
                       Harness.Click(f.btnCash) : Harness.Click(f.btnCash)
                       csh = f.Controls.OfType(Of ctlCash).Single
                       Keys(csh, "btn", "1234") : Harness.Click(csh.btnEnter)
                       ' The right PIN finds a shift still open. The 0 amount ends it, and 100
                       ' starts a new one, making both CashOpen and CashCurr 100.
                       Assert.Equal("Must End Shift", csh.labCash.Text)
                       Keys(csh, "btn", "0")
                       Harness.Click(csh.btnEndShift)
                       Keys(csh, "btn", "100")
                       Harness.Click(csh.btnStartShift)
                       Assert.Equal(100, CashOpen)
                       Assert.Equal(100, CashCurr)
                       Keys(csh, "btn", "50") : Harness.Click(csh.btnDeposit)
                       ' A register entry for ticket 100009 carries 4 in the position that the
                       ' summary reports as Refunded.
                       f.CashRegisterAdd("100009", 0, 0, 0, 0, 4, 0)
                       Dim printed As Integer = Harness.Pdfs()
                       ' The withdrawal prints the shift summary. Its drawer figure is 100 + 50 -
                       ' 20 - 4 = 126. CashCurr is 100 + 50 - 20 = 130, because this register
                       ' entry does not change it. labCashDiff is 130 - 100 = 30.
                       Keys(csh, "btn", "20") : Harness.Click(csh.btnWithdraw)
                       Dim summary As String = Harness.PrintedText(printed)
                       For Each line As String In {"Float\s+100.00", "Deposits\s+50.00", "WithDrawals\s+20.00", "Refunded\s+4.00", "Cash Drawer = 126.00"}
                           Assert.Matches(line, summary)
                       Next
                       Assert.Equal(130, CashCurr)
                       Assert.Equal("130.00", f.labCashCurr.Text)
                       Assert.Equal("30.00", f.labCashDiff.Text)
                       Dim reg() As String = File.ReadAllLines(AppPath & "\cash\cashRegister.txt")
                       ' Fields three and four of each register line give the kind (or ticket
                       ' serial) and the amount, in the order the entries were made.
                       Assert.Equal({"Reset,100.00", "Deposit,50.00", "100009,0.00", "Withdrawl,20.00"}, reg.Select(Function(l) String.Join(",", l.Split(","c).Skip(2).Take(2))).ToArray)
                       ' Resetting the drawer to 80 rewrites the first line's amount. After the
                       ' rewrite every amount is written without decimals.
                       Keys(csh, "btn", "80") : Harness.Click(csh.btnResetCashDrawer)
                       reg = File.ReadAllLines(AppPath & "\cash\cashRegister.txt")
                       Assert.Equal({"Reset,80", "Deposit,50", "100009,0", "Withdrawl,20"}, reg.Select(Function(l) String.Join(",", l.Split(","c).Skip(2).Take(2))).ToArray)
                       Keys(csh, "btn", "0") : Harness.Click(csh.btnEndShift)
                       ' With the file emptied, starting a shift with 60 leaves a single line,
                       ' Reset,60.00, and sets CashOpen to 60.
                       File.WriteAllText(AppPath & "\cash\cashRegister.txt", "")
                       Keys(csh, "btn", "60") : Harness.Click(csh.btnStartShift)
                       Assert.Equal(60, CashOpen)
                       Assert.Equal("Reset,60.00", String.Join(",", File.ReadAllLines(AppPath & "\cash\cashRegister.txt").Single.Split(","c).Skip(2).Take(2)))
                       ' A later CashPin line in Terminal.txt takes effect after
                       ' TerminalInfo("GET"): 1234 is now refused and 4321 opens the drawer. The
                       ' PIN is set back to 1234 at the end because the file outlives this test.
                       File.AppendAllText(AppPath & "\Terminal.txt", "CashPin = 4321" & vbCrLf)
                       TerminalInfo("GET")
                       Harness.Click(f.btnCash) : Harness.Click(f.btnCash)
                       csh = f.Controls.OfType(Of ctlCash).Single
                       Keys(csh, "btn", "1234") : Harness.Click(csh.btnEnter)
                       Assert.Equal("InCorrect Pin", csh.labCash.Text)
                       Harness.Click(f.btnCash) : Harness.Click(f.btnCash)
                       csh = f.Controls.OfType(Of ctlCash).Single
                       Keys(csh, "btn", "4321") : Harness.Click(csh.btnEnter)
                       Assert.True(csh.btnEndShift.Visible)
                       File.AppendAllText(AppPath & "\Terminal.txt", "CashPin = 1234" & vbCrLf)
                       TerminalInfo("GET")
                   End Sub)
    End Sub

    <Fact>
    Public Sub TicketSetupIsSavedAndItsTestTicketPrints()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Click(f.btnTicket)
                       Dim srv As ctlTicket = f.Controls.OfType(Of ctlTicket).Single
                       ' T10 shows the printer name that SignIn set.
                       Assert.Equal("TicketPrinter", srv.T10.Text)
                       ' The edits are saved when focus leaves them for txtTicket. Ticket.txt then
                       ' holds TicketRow1Text and TicketLogoSize.
                       srv.T1.Focus()
                       srv.T1.Text = "12 HIGH STREET"
                       srv.T12.Text = "200,150"
                       f.txtTicket.Focus()
                       Harness.Pump()
                       Assert.Contains("TicketRow1Text = 12 HIGH STREET", File.ReadAllText(AppPath & "\Ticket.txt"))
                       Assert.Contains("TicketLogoSize = 200,150", File.ReadAllText(AppPath & "\Ticket.txt"))
                       Dim printed As Integer = Harness.Pdfs()
                       srv.txtSerialNumber.Text = "123456789"
                       ' The test ticket and the test receipt each produce one more PDF.
                       Harness.Click(srv.btnTestTicket)
                       Assert.True(Harness.PrintedAfter(printed))
                       Harness.Click(srv.btnTestReciept)
                       Assert.True(Harness.PrintedAfter(printed + 1))
                       ' Once another printer name is saved, btnTestTicket shows a dialog
                       ' containing "TICKET NEEDED".
                       srv.T10.Focus()
                       srv.T10.Text = "Star TSP700 Ticket Printer"
                       f.txtTicket.Focus()
                       Dim shown = Harness.Answering(Sub() Harness.Click(srv.btnTestTicket))
                       Assert.Contains(shown, Function(m) m.Contains("TICKET NEEDED"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub VoucherIsRequestedReadAndCashedOut()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Click(f.btnVoucher)
                       Dim voc As ctlVoucher = f.Controls.OfType(Of ctlVoucher).Single
                       ' The voucher panel must lie fully inside the form's client area.
                       Assert.True(f.ClientRectangle.Contains(voc.Bounds), voc.Bounds.ToString)
                       ' A request with no amount keyed is refused with "Amount must be greater
                       ' than 0". Keys tm2 and tm5 then give 25.
                       Dim shown = Harness.Answering(Sub() Harness.Click(voc.btnRequestVoucher))
                       Assert.Contains(shown, Function(m) m.Contains("Amount must be greater than 0"))
                       Dim printed As Integer = Harness.Pdfs()
                       Keys(voc, "tm", "25")
                       Harness.Answering(Sub() Harness.Click(voc.btnRequestVoucher), True)
                       ' A confirmed request fills txtScan with the voucher number and the code "v
                       ' 50001 700001", raises CashCurr to 25 and prints the voucher. btnBalance
                       ' then shows 25.00.
                       Assert.Equal("v 50001 700001", voc.txtScan.Text)
                       Assert.Equal(25, CashCurr)
                       Assert.True(Harness.PrintedAfter(printed))
                       Harness.Click(voc.btnBalance)
                       Assert.Equal("25.00", voc.labVoucherBalance.Text)
                       printed = Harness.Pdfs()
                       ' The voucher report for today must list voucher 50001 with code 700001,
                       ' the terminal 1001 and 0.
                       Harness.Answering(Sub() Harness.Click(f.bX4), Harness.PickDates(Date.Today, Date.Today), Harness.PrintPreviewed)
                       Assert.Matches("(?m)^\s*50001\s+700001\s+1001\s+0\s", Harness.PrintedText(printed))
                       ' A scanned string starting with v turns on inVoucherMode.
                       f.txtTicket.Text = "v5000170000100"
                       Assert.True(inVoucherMode)
                       f.txtTicket.Text = ""
                       ' A scan with the voucher number but no code is refused with "Scan voucher
                       ' please."
                       voc.txtScan.Text = "v 50001"
                       Harness.Click(voc.btnCashWithdrawl)
                       Assert.Equal("Scan voucher please.", voc.labVoucherBalance.Text)
                       ' A full scan with labAmount cleared cashes the voucher. The receipt shows
                       ' "Cashed By 1001", CashCurr returns to 0, and the server balance for 50001
                       ' becomes 0.00.
                       voc.txtScan.Text = "v 50001 700001"
                       voc.labAmount.Text = ""
                       printed = Harness.Pdfs()
                       Harness.Answering(Sub() Harness.Click(voc.btnCashWithdrawl), True)
                       Assert.Matches("Cashed By\s*1001", Harness.PrintedText(printed))
                       Assert.Equal(0, CashCurr)
                       Assert.Equal("0.00", wsd.GetBalance(50001).bal)
                       ' A second btnVoucher click removes the panel.
                       Harness.Click(f.btnVoucher)
                       Assert.Empty(f.Controls.OfType(Of ctlVoucher))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SewAccountPanelShowsBalanceAndBetHistory()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Romford(f)
                       ' One bet is placed first, so the account history has a row to show.
                       Harness.Click(f.bP1) : Harness.Click(f.b3) : Harness.Click(f.d3) : Harness.Click(f.btnSet)
                       Harness.Answering(Sub() Harness.Click(f.btnSend), True)
                       ' The label's private click handler is called directly. It opens
                       ' ctlOblanix, and labBalanceATG shows 250.00.
                       Harness.CallPriv(f, "labBalance_Click", f.labBalance, EventArgs.Empty)
                       Harness.Pump()
                       Dim ob As ctlOblanix = f.Controls.OfType(Of ctlOblanix).Single
                       Assert.True(ob.Visible)
                       Assert.Equal("250.00", f.labBalanceATG.Text)
                       Harness.Answering(Sub() Harness.Click(ob.btnOblanixBets), Harness.PickDates(Date.Today, Date.Today))
                       ' Today's bets give one row, with the track Romford in its second column.
                       ' getOblanixBalance then adds a Balance row with 250.00.
                       Assert.Equal(1, ob.dgvOblanix.Rows.Count)
                       Assert.Equal("Romford", ob.dgvOblanix.Rows(0).Cells(1).Value)
                       ob.getOblanixBalance()
                       Assert.Contains(ob.dgvOblanix.Rows.Cast(Of DataGridViewRow), Function(r) "Balance".Equals(r.Cells(0).Value) AndAlso "250.00".Equals(r.Cells(1).Value))
                       Dim shown = Harness.Answering(Sub() Harness.Click(ob.btnOblanixHistory), Harness.PickDates(Date.Today, Date.Today))
                       Assert.Contains("PREVIEW", shown)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ReportsAskTheirDateRangeAndOpenTheirPreview()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Dim day As Date = Date.Today
                       ' bX1 asks for a date range and stores yesterday and today in sdt and edt,
                       ' formatted with Qa.dateFormat. No bets have been sent yet, so it reports
                       ' none.
                       Dim shown = Harness.Answering(Sub() Harness.Click(f.bX1), Harness.PickDates(day.AddDays(-1), day))
                       Assert.Equal(day.AddDays(-1).ToString("yyyy-MM-dd"), sdt)
                       Assert.Equal(day.ToString("yyyy-MM-dd"), edt)
                       Assert.Contains(shown, Function(m) m.Contains("NO TRANSACTIONS RETURNED!"))

                       Harness.Romford(f)
                       Harness.Click(f.bP1) : Harness.Click(f.b3) : Harness.Click(f.d3) : Harness.Click(f.btnSet)
                       Harness.Answering(Sub() Harness.Click(f.btnSend), True)
                       ' After one bet, each of these reports must reach a preview. On failure,
                       ' the message lists the dialog texts and the terminal's last timed message.
                       For Each b As Button In {f.bX1, f.bX2, f.bX3, f.bX5}
                           shown = Harness.Answering(Sub() Harness.Click(b), Harness.PickDates(day, day))
                           Assert.True(shown.Contains("PREVIEW"), b.Name & " " & String.Join(";", shown) & " " & CType(Harness.GetPriv(f, "msg"), timedMsg).Message)
                       Next
                       ' No vouchers exist in this test, so bX4 reports none.
                       shown = Harness.Answering(Sub() Harness.Click(f.bX4), Harness.PickDates(day, day))
                       Assert.Contains(shown, Function(m) m.Contains("NO VOUCHERS RETURNED!"))
                       Dim totals As New List(Of String)
                       For Each b As Button In {f.bX1, f.bX3}
                           Dim printed As Integer = Harness.Pdfs()
                           ' Delegate.Combine runs PrintPreviewed twice on one preview, printing
                           ' two PDFs. PrintedText(printed + 1) waits for the second. The line of
                           ' five amounts is the totals row.
                           Harness.Answering(Sub() Harness.Click(b), Harness.PickDates(day, day), CType([Delegate].Combine(Harness.PrintPreviewed, Harness.PrintPreviewed), Action(Of PrintPreviewDialog)))
                           totals.Add(System.Text.RegularExpressions.Regex.Match(Harness.PrintedText(printed + 1), "(?m)^(\s+\d+\.\d\d){5}\s*$").Value.Trim)
                       Next
                       Assert.NotEqual("", totals(0))
                       ' Once their spacing is collapsed, the bX1 and bX3 totals rows must match.
                       Assert.Equal(String.Join(" ", totals(0).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)), String.Join(" ", totals(1).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)))
                       ' Answering bX2's first dialog with its second button stops it there: only
                       ' one dialog is shown, with no preview.
                       shown = Harness.Answering(Sub() Harness.Click(f.bX2), False)
                       Assert.Equal(1, shown.Count)
                       For Each b As Button In {f.bX6, f.btnProgram, f.btnReg}
                           Assert.Contains("PREVIEW", Harness.Answering(Sub() Harness.Click(b)))
                       Next
                   End Sub)
    End Sub
End Class
