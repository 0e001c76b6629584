''' <summary>The main screen: its layout, and choosing performance, sport, track and race.</summary>
Public Class ScreenTests

    <Fact>
    Public Sub EveryKeyIsOnTheScreenWithItsCaptionAndNoneOverlap()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       ' Only visible controls are checked, and ctlQueue is left out of the layout
                       ' checks.
                       Dim shown As List(Of Control) = f.Controls.Cast(Of Control).Where(Function(c) c.Visible AndAlso TypeOf c IsNot ctlQueue).ToList
                       Assert.True(shown.Count > 190)
                       For Each c As Control In shown
                           ' Every shown control must lie wholly inside 1280 by 1024.
                           Assert.True(New Rectangle(0, 0, 1280, 1024).Contains(c.Bounds), c.Name)
                           ' The bP and bRace buttons may be blank here; the next test shows them
                           ' captioned only after a track is chosen.
                           If TypeOf c Is Button AndAlso Not c.Name.StartsWith("bP") AndAlso Not c.Name.StartsWith("bRace") Then Assert.False(String.IsNullOrEmpty(c.Text), c.Name)
                           ' Every pair is compared in both directions, so any overlap fails and
                           ' names both controls.
                           For Each o As Control In shown
                               If o IsNot c Then Assert.False(c.Bounds.IntersectsWith(o.Bounds), c.Name & " overlaps " & o.Name)
                           Next
                       Next
                       ' At half the size, bT1 must be between 82 and 85 wide, so the keys scale
                       ' with the form.
                       f.Size = New Size(640, 512)
                       Harness.Pump()
                       Assert.InRange(f.bT1.Width, 82, 85)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingPerformanceSportTrackAndRaceShowsThatRace()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Click(f.btnSig1) : Harness.Click(f.btnSport1)
                       Assert.Equal("ROMFORD", f.bT1.Text)
                       ' An empty bT2 means this sport has only one track.
                       Assert.Equal("", f.bT2.Text)
                       Harness.Click(f.bT1)
                       Assert.Equal("Romford (0G101)", f.labTrack.Text)
                       Assert.Equal("3", f.labCrc.Text)
                       Assert.Equal("MTP 4", f.labMTP.Text)
                       Assert.Equal("WIN", f.bP1.Text)
                       Assert.Equal("PICK 3", f.bP8.Text)
                       Assert.Equal("6", f.b6.Text)
                       ' A blank b7 shows that runner keys past the field are blank, so race 3 has
                       ' six runners.
                       Assert.Equal("", f.b7.Text)
                       Harness.Click(f.bRace4)
                       ' Race 4 has runner 2 scratched (ServiceTests sees its scr as "2"), and its
                       ' key reads " 2 NR".
                       Assert.Equal(" 2 NR", f.b2.Text)
                       Assert.Equal("4", f.labRac.Text)
                       ' The race 4 post time is 15:00 today in short time format.
                       Assert.Equal(Date.Today.AddHours(15).ToShortTimeString, f.labPtm.Text)
                       Harness.Click(f.btnSport2)
                       Assert.Equal("ASCOT", f.bT1.Text)
                       ' Switching sport lists the new sport's tracks, but tdx stays 0.
                       Assert.Equal(0, tdx)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TimerCycleMovesTheCurrentRaceAndRunsTheServersJobs()
        Dim server = Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Romford(f)
                       ' Start is moved six minutes earlier, and a job "s" is queued for this
                       ' terminal; after one cycle the current race should be 4, the results
                       ' loaded and the job cleared.
                       server.Started = server.Started.AddMinutes(-6)
                       server.GetTerminalRecord(1001).job = "s"
                       ' The cycle is called directly rather than waiting for the timer, and Pump
                       ' lets the screen apply its results.
                       Harness.CallPriv(f, "GetCycleRecords")
                       Harness.Pump()
                       Assert.Equal("4", f.labCrc.Text)
                       Assert.Equal("5.20", di.tk(tdx).rc(3).rs(1).win)
                       ' Single also fails unless there is exactly one update panel.
                       Dim panel As updatePanel = f.Controls.OfType(Of updatePanel).Single
                       Assert.Equal("BETTING SUSPENDED", panel.msg.Text)
                       Assert.Equal("", server.GetTerminalRecord(1001).job)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SoccerCardOpensTheSoccerControlUntilAnotherSportIsChosen()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Harness.Click(f.btnSig1) : Harness.Click(f.btnSport4) : Harness.Click(f.bT1)
                       Dim soc As ctlSoccer = f.Controls.OfType(Of ctlSoccer).Single
                       Assert.Equal("Arsenal", soc.dgvSoccer.Rows(0).Cells(0).Value)
                       Assert.Equal("Luton", soc.dgvSoccer.Rows(5).Cells(2).Value)
                       ' The soccer control takes bP11's place and must fit inside the client
                       ' area.
                       Assert.Equal(f.bP11.Location, soc.Location)
                       Assert.True(f.ClientRectangle.Contains(soc.Bounds))
                       ' Buttons and labTeam labels must not run past the control's right edge.
                       For Each c As Control In soc.Controls.Cast(Of Control).Where(Function(o) TypeOf o Is Button OrElse o.Name.StartsWith("labTeam"))
                           Assert.True(c.Right <= soc.ClientSize.Width, c.Name)
                       Next
                       Harness.Click(soc.btnSoccerResults)
                       Dim csr As ctlSoccerResults = soc.Controls.OfType(Of ctlSoccerResults).Single
                       Dim x As Button = csr.btnCloseSoccerResults
                       ' The midpoint of the close button must lie inside the soccer control, so a
                       ' click there reaches it.
                       Assert.True(csr.Left + x.Left + x.Width \ 2 < soc.ClientSize.Width)
                       Harness.Click(x)
                       Assert.Empty(soc.Controls.OfType(Of ctlSoccerResults))
                       Harness.Click(f.btnSport1)
                       ' Choosing another sport removes the soccer control from the form.
                       Assert.Empty(f.Controls.OfType(Of ctlSoccer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TipsTurnTheTooltipsOfToolTipsTxtOnAndOff()
        Harness.SignIn(1001, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       ' Tips start off; each btnToolTip click toggles them, and the texts are
                       ' already assigned once they are on.
                       Assert.False(f.ToolTip1.Active)
                       Harness.Click(f.btnToolTip)
                       Assert.True(f.ToolTip1.Active)
                       Assert.StartsWith("SEND:", f.ToolTip1.GetToolTip(f.btnSend))
                       Assert.Equal("Stake per bet; after + it is added to the stake.", f.ToolTip1.GetToolTip(f.d3))
                       Harness.Click(f.btnToolTip)
                       Assert.False(f.ToolTip1.Active)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SewBatchBettingButtonOpensAndClosesItsWindow()
        ' Terminal 1002 gets a BATCH BETTING caption on btnVoucher.
        Harness.SignIn(1002, "SEW")
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       Assert.Equal("BATCH BETTING", f.btnVoucher.Text)
                       Harness.Click(f.btnVoucher)
                       Assert.Single(Application.OpenForms.OfType(Of batchBetting).Where(Function(b) b.Visible))
                       Harness.Click(f.btnVoucher)
                       ' After the second click no batchBetting form is open at all, not merely
                       ' hidden.
                       Assert.Empty(Application.OpenForms.OfType(Of batchBetting))
                   End Sub)
    End Sub
End Class
