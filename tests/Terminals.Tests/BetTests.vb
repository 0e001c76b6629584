''' <summary>Bets built on the main screen, sent, cashed and cancelled through the stand-in.</summary>
Public Class BetTests

    ''' <summary>Performance, sport, Romford (race 3 is current), pool, keys and unit, as a clerk keys them.</summary>
    Private Shared Function KeyBet(ByVal f As TermA, ByVal pool As Button, ByVal unit As Button, ParamArray keys() As Button) As String
        ' Keys a bet the way a clerk does: all-data, Romford (which selects race 3), pool, runner
        ' keys, unit, Set, then Send. The True answer presses the first button of the dialog that
        ' Send opens. The ticket serial is then read back from btnCancelLastBet.Tag.
        Harness.Click(f.btnAllData)
        Harness.Romford(f)
        Harness.Click(pool)
        For Each k As Button In keys
            Harness.Click(k)
        Next
        Harness.Click(unit)
        Harness.Click(f.btnSet)
        Harness.Answering(Sub() Harness.Click(f.btnSend), True)
        ' Half a second lets the posted updates from Send run on the UI thread before the Tag is
        ' read.
        Harness.Pump(500)
        ' The tests treat this Tag as the ticket serial: they find it in the cash register and TRX
        ' files, and type it into txtTicket to cash it.
        Return f.btnCancelLastBet.Tag
    End Function

    <Fact>
    Public Sub WinnerIsSentThenCashedOnceWithItsDividend()
        Dim server = Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Dim printed As Integer = Harness.Pdfs()
                       Dim ser As String = KeyBet(f, f.bP1, f.d4, f.b5)
                       Assert.True(Harness.PrintedAfter(printed))
                       Assert.Equal(997, t.bal)
                       Assert.Equal(3, CashCurr)
                       ' The cash register line holds the serial followed by the amount 3.00.
                       ' Today's TRX sync file holds the serial between pipes.
                       Assert.Contains("," & ser & ",3.00,", File.ReadAllText(AppPath & "\cash\cashRegister.txt"))
                       Assert.Contains("|" & ser & "|", File.ReadAllText(AppPath & "\sync\TRX" & dat & ".txt"))

                       ' The server's start time moves six minutes back, so the race that was
                       ' current at start is now past. Only after this is the ticket expected to
                       ' cash.
                       server.Started = server.Started.AddMinutes(-6)
                       ' btnCancelLastBet followed by a confirmed btnSubmit cashes the ticket. It
                       ' pays 15.60, so CashCurr becomes 3 - 15.6 = -12.6, and a second PDF is
                       ' printed.
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnSubmit), True)
                       Assert.Equal(15.6, AccumPays, 2)
                       Assert.Equal(3 - 15.6, CashCurr, 2)
                       Assert.True(Harness.PrintedAfter(printed + 1))

                       ' A second attempt to cash the same ticket must leave AccumPays at 15.6, so
                       ' a winner pays only once.
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnSubmit), True)
                       Assert.Equal(15.6, AccumPays, 2)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OpenRaceTicketCancelsOnceWithItsRefund()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Dim ser As String = KeyBet(f, f.bP1, f.d5, f.b2)
                       Assert.Equal(4, CashCurr)
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnCancel), True)
                       Assert.Equal(0, CashCurr)
                       ' The server balance is back to 1000.00 straight away. labBalance only
                       ' shows 1000 after GetCycleRecords runs and its posted updates are pumped.
                       Assert.Equal("1000.00", wsd.GetBalance(lid).bal)
                       Harness.CallPriv(f, "GetCycleRecords")
                       Harness.Pump()
                       Assert.Equal("1000", f.labBalance.Text)
                       ' Cancelling again leaves CashCurr at 0, so the refund is made once.
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnCancel), True)
                       Assert.Equal(0, CashCurr)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExactaBoxWithTheWinningOrderIsPaidItsDividendAndAMissIsLost()
        Dim server = Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Dim hit As String = KeyBet(f, f.bP4, f.d2, f.b5, f.b2, f.T3)
                       Dim miss As String = KeyBet(f, f.bP4, f.d2, f.b1, f.b3, f.T3)
                       server.Started = server.Started.AddMinutes(-6)
                       For Each ser As String In {hit, miss}
                           f.txtTicket.Text = ser
                           Harness.Answering(Sub() Harness.Click(f.btnSubmit), True)
                       Next
                       Assert.Equal(24.6, AccumPays, 2)
                       ' GetTransactions with empty last arguments is expected to list both
                       ' tickets in the order they were sent. Each ticket's status is paid or
                       ' lost, and its txt holds the runners in the keyed order.
                       Dim tx = wsd.GetTransactions(lid, t.org, t.grp, "", "")
                       Assert.Equal({"paid", "lost"}, tx.trx.Select(Function(x) x.sts).ToArray)
                       Assert.Equal({"5,2", "1,3"}, tx.trx.Select(Function(x) x.txt).ToArray)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CheckBetCountsEachPoolFamily()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       ' nat, pmu and pmb are set once so that every case below runs with the same
                       ' values for them.
                       nat = "SE" : pmu = 0 : pmb = 0
                       Dim count = Function(pool As String, perm As String, bet As String) As Integer
                                       tps = pool : prm = perm : dol = 2 : rmx = 1
                                       Harness.SetPriv(f, "txt", bet)
                                       Harness.CallPriv(f, "CheckBet", False)
                                       Assert.Equal(2 * Harness.GetPriv(f, "BetCount"), amt)
                                       Return Harness.GetPriv(f, "BetCount")
                                   End Function
                       ' The expected counts follow the combinations. WN "135" gives 3 singles.
                       ' WPS "12" gives 2 runners × 3 = 6. EX KEY "12/123" gives 2×3 minus the 2
                       ' same-runner pairs = 4. EX BOX "123" gives 3×2 = 6. EX BOX "12/3" gives
                       ' 1-3, 3-1, 2-3 and 3-2 = 4. EX with no perm gives one straight bet.
                       Assert.Equal(3, count("WN", "KEY", "135"))
                       Assert.Equal(6, count("WPS", "KEY", "12"))
                       Assert.Equal(4, count("EX", "KEY", "12/123"))
                       Assert.Equal(6, count("EX", "BOX", "123"))
                       Assert.Equal(4, count("EX", "BOX", "12/3"))
                       Assert.Equal(1, count("EX", "", "123"))
                       ' QU KEY "12/123" counts the unordered pairs {1,2}, {1,3} and {2,3}, so 3.
                       ' QU BOX "1234" gives C(4,2) = 6. DB "12/345" gives 2×3 = 6, with no
                       ' overlap between its legs.
                       Assert.Equal(3, count("QU", "KEY", "12/123"))
                       Assert.Equal(6, count("QU", "BOX", "1234"))
                       Assert.Equal(6, count("DB", "KEY", "12/345"))
                       ' TR KEY "1/23" is widened to "1/23/23" in txt, then gives 1-2-3 and 1-3-2,
                       ' so 2. TR BOX "1234" gives 4×3×2 = 24, and SU BOX "12345" gives 5×4×3×2 =
                       ' 120.
                       Assert.Equal(2, count("TR", "KEY", "1/23"))
                       Assert.Equal("1/23/23", Harness.GetPriv(f, "txt"))
                       Assert.Equal(24, count("TR", "BOX", "1234"))
                       Assert.Equal(120, count("SU", "BOX", "12345"))
                       ' Multi-leg pools multiply the size of each leg. PK3 gives 2×1×3 = 6, and
                       ' an empty leg gives 0. J4 gives 2×2×1×2 = 8, and V64 gives 2×1×1×1×1×1 =
                       ' 2. A repeated runner ("11") counts once.
                       Assert.Equal(6, count("PK3", "KEY", "12/3/456"))
                       Assert.Equal(0, count("PK3", "KEY", "12//456"))
                       Assert.Equal(8, count("J4", "KEY", "12/34/5/67"))
                       Assert.Equal(2, count("V64", "KEY", "12/3/4/5/6/7"))
                       Assert.Equal(1, count("WN", "KEY", "11"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub MultiLegBetTakesARunnerInEachLeg()
        Dim server = Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Romford(f)
                       ' Pool bP8 opens a three-leg entry starting at the current race 3. T1
                       ' closes a leg. After leg 1 the screen has moved to race 4, where runner
                       ' 2's key is shown as " 2 NR".
                       Harness.Click(f.bP8)
                       Assert.Equal("Enter Leg  1 of  3   Race 3", f.labLegs.Text)
                       Harness.Click(f.b1) : Harness.Click(f.b2) : Harness.Click(f.T1)
                       Assert.Equal(4, rcx)
                       Assert.Equal(" 2 NR", f.b2.Text)
                       Harness.Click(f.b3) : Harness.Click(f.T1)
                       Harness.Click(f.b4) : Harness.Click(f.d3)
                       Harness.Click(f.btnSet)
                       ' The legs are kept as "1,2/3/4", which is 2×1×1 = 2 combinations. The
                       ' ticket costs 4 (1000 to 996) and is stored as PK3 with cnt 2.
                       Assert.Equal("1,2/3/4", Harness.GetPriv(f, "txt"))
                       Harness.Answering(Sub() Harness.Click(f.btnSend), True)
                       Harness.Pump(500)
                       Assert.Equal(996, t.bal)
                       Dim tx = wsd.GetTransactions(lid, t.org, t.grp, "", "")
                       Assert.Equal("PK3", tx.trx(0).tps)
                       Assert.Equal(2, tx.trx(0).cnt)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ServiceRefusalIsShownAndNothingChanges()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Romford(f)
                       ' Race 2 is closed, so the send is refused. The refusal shows "NO BET" and
                       ' the reason, and both the balance and CashCurr stay unchanged.
                       Harness.Click(f.bRace2) : Harness.Click(f.bP1) : Harness.Click(f.b1) : Harness.Click(f.d3)
                       Harness.Click(f.btnSet)
                       Dim shown = Harness.Answering(Sub() Harness.Click(f.btnSend), True)
                       Assert.Contains(shown, Function(m) m.Contains("NO BET") AndAlso m.Contains("RACE 2 IS CLOSED"))
                       Assert.Equal(1000, t.bal)
                       Assert.Equal(0, CashCurr)
                       Harness.Click(f.bRace3) : Harness.Click(f.bP1) : Harness.Click(f.b1) : Harness.Click(f.d3)
                       Harness.Click(f.btnSet)
                       ' Nothing listens on port 1, so the send fails. The Url is restored at once
                       ' so that later calls reach the server again. The failure must set msg to
                       ' "SEND BET ERROR" and leave no sending control on the form.
                       Dim url As String = wsd.Url
                       wsd.Url = "http://127.0.0.1:1/wsSEW.asmx"
                       Harness.Click(f.btnSend)
                       wsd.Url = url
                       Assert.Contains("SEND BET ERROR", CType(Harness.GetPriv(f, "msg"), timedMsg).Message)
                       Assert.Empty(f.Controls.OfType(Of sending))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ResultsAndScratchesShowTheSelectedTrack()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Romford(f)
                       ' Results for race 2 are expected to list 5 WPS rows, with 5.20 in the
                       ' first row's fourth column and an Exacta as the first exotic.
                       Harness.Click(f.bRace2)
                       Harness.Click(f.btnResult)
                       Dim rst As Results = Application.OpenForms.OfType(Of Results).Single
                       Assert.Equal(5, rst.lstWPS.Items.Count)
                       Assert.Equal("5.20", rst.lstWPS.Items(0).SubItems(3).Text)
                       Assert.Equal("Exacta", rst.lstExotics.Items(0).SubItems(2).Text)
                       ' A second btnResult click comes before the bX6 report. That report's
                       ' preview is printed, and its text must show the Exacta 3-2 paying 24.60.
                       Harness.Click(f.btnResult)
                       Dim printed As Integer = Harness.Pdfs()
                       Harness.Answering(Sub() Harness.Click(f.bX6), Harness.PrintPreviewed)
                       Assert.Matches("Exacta\s+3-2\s+24.60", Harness.PrintedText(printed))
                       ' The first scratch row names race 4 and runner 2 of the selected track.
                       ' This is the runner that the leg screen marks NR, shown with a leading
                       ' space.
                       Harness.Click(f.btnScratch)
                       Dim scr As ctlScratch = f.Controls.OfType(Of ctlScratch).Single
                       Assert.Equal("4", scr.lstScratches.Items(0).SubItems(1).Text)
                       Assert.Equal(" " & di.tk(tdx).rc(4).rn(2).nam, scr.lstScratches.Items(0).SubItems(3).Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SoccerCardBetResultsAndSlip()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       ' btnSport4 with track bT1 opens the soccer card. p1, p4 and p5 enter 1, 2
                       ' and 3 for a match, and btnSoccerWith moves on to the next match. Six
                       ' picks give "1/2/3/1/1/3".
                       Harness.Click(f.btnSig1) : Harness.Click(f.btnSport4) : Harness.Click(f.bT1)
                       Dim soc As ctlSoccer = f.Controls.OfType(Of ctlSoccer).Single
                       For Each pick As Button In {soc.p1, soc.p4, soc.p5, soc.p1, soc.p1, soc.p5}
                           Harness.Click(pick)
                           Harness.Click(soc.btnSoccerWith)
                       Next
                       Harness.Click(f.d3)
                       Harness.Click(f.btnSet)
                       Assert.Equal("1/2/3/1/1/3", Harness.GetPriv(f, "txt"))
                       Harness.Answering(Sub() Harness.Click(f.btnSend), True)
                       Harness.Pump(500)
                       ' With unit d3 the card costs 2 (1000 to 998).
                       Assert.Equal(998, t.bal)
                       ' The first result row names Arsenal, dated today in Qa.dateFormat. The
                       ' printed slip carries the same date after "Match".
                       Harness.Click(soc.btnSoccerResults)
                       Dim csr As ctlSoccerResults = soc.Controls.OfType(Of ctlSoccerResults).Single
                       Assert.Equal("Arsenal", csr.lstResults.Items(0).SubItems(1).Text)
                       Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), csr.labMatchResultDate.Text)
                       Dim printed As Integer = Harness.Pdfs()
                       Dim shown = Harness.Answering(Sub() Harness.Click(f.btnSoccerSlip), Harness.PrintPreviewed)
                       Assert.Contains(shown, Function(m) m.StartsWith("PREVIEW"))
                       Assert.Contains("Match " & Date.Today.ToString("yyyy-MM-dd"), Harness.PrintedText(printed))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TicketBarcodeReadsBackAsItsSerial()
        ' This test needs no sign-in or UI thread. The private GenerateBarCode must draw the
        ' serial as a CODE_128 barcode that ZXing decodes back to the same text.
        Dim image As Bitmap = Harness.CallPriv(New PrintTicket, "GenerateBarCode", "100042")
        Dim read As ZXing.Result = New ZXing.BarcodeReader().Decode(image)
        Assert.Equal("100042", read.Text)
        Assert.Equal(ZXing.BarcodeFormat.CODE_128, read.BarcodeFormat)
    End Sub
End Class
