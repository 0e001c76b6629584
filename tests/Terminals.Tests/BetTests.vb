''' <summary>Bets built on the main screen, sent, cashed and cancelled through the stand-in.</summary>
Public Class BetTests

    ''' <summary>Performance, sport, Romford (race 3 is current), WIN, post and unit, as a clerk keys them.</summary>
    Private Shared Function KeyWinBet(ByVal f As TermA, ByVal post As Button, ByVal unit As Button) As String
        Harness.Click(f.btnAllData)
        Harness.Click(f.btnSig1) : Harness.Click(f.btnSport1) : Harness.Click(f.bT1)
        Harness.Click(f.bP1) : Harness.Click(post) : Harness.Click(unit)
        Harness.Click(f.btnSet)
        Harness.Answering(Sub() Harness.Click(f.btnSend), True)
        Harness.Pump(500)
        Return f.btnCancelLastBet.Tag
    End Function

    <Fact>
    Public Sub WinnerIsSentThenCashedOnceWithItsDividend()
        Dim server = Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Dim ser As String = KeyWinBet(f, f.b5, f.d4)
                       Assert.Equal(997, t.bal)
                       Assert.Equal(3, CashCurr)
                       Assert.Contains("," & ser & ",3.00,", File.ReadAllText(AppPath & "\cash\cashRegister.txt"))
                       Assert.Contains("|" & ser & "|", File.ReadAllText(AppPath & "\sync\TRX" & dat & ".txt"))

                       server.Started = server.Started.AddMinutes(-6)
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnSubmit), True)
                       Assert.Equal(15.6, AccumPays, 2)
                       Assert.Equal(3 - 15.6, CashCurr, 2)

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
                       Dim ser As String = KeyWinBet(f, f.b2, f.d5)
                       Assert.Equal(4, CashCurr)
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnCancel), True)
                       Assert.Equal(0, CashCurr)
                       Assert.Equal("1000.00", wsd.GetBalance(lid).bal)
                       Harness.Click(f.btnCancelLastBet)
                       Harness.Answering(Sub() Harness.Click(f.btnCancel), True)
                       Assert.Equal(0, CashCurr)
                   End Sub)
    End Sub
End Class
