''' <summary>Slips and barcodes read by the scanner stand-in (stubs/pdiscan) into bets.</summary>
Public Class ScannerTests

    ''' <summary>A slip record: the two fields the scanner puts first, then 34 mark rows.</summary>
    Private Shared Function Slip(ByVal type As Integer, ByVal marks As Dictionary(Of Integer, Integer())) As String
        ' Thirty-four rows (indexes 0 to 33), each built from fourteen cells (indexes 0 to 13),
        ' all starting as "0".
        Dim rows(33) As String
        For r As Integer = 0 To 33
            Dim cells(13) As Char
            For c As Integer = 0 To 13 : cells(c) = "0"c : Next
            ' Row 0 carries the slip type as a mark in column `type`, so types 1, 2 and 3 set
            ' cells 1, 2 and 3 of that row; any marks given for row 0 are added on top.
            If r = 0 Then cells(type) = "1"c
            If marks.ContainsKey(r) Then
                ' Each entry maps a row to the columns marked in it; a column above 13 throws an
                ' index error.
                For Each c As Integer In marks(r) : cells(c) = "1"c : Next
            End If
            rows(r) = New String(cells)
        Next
        ' For example, Slip(1, no marks) gives "1|1,1,01000000000000" followed by 33 rows of
        ' fourteen zeros, joined by commas.
        Return "1|1,1," & String.Join(",", rows)
    End Function

    ''' <summary>Feeds the lines to a new main screen's scanner and waits until each is read.</summary>
    Private Shared Function Scan(ByVal setUp As Action(Of TermA), ByVal check As Action(Of TermA, List(Of String)), ParamArray lines() As String) As List(Of String)
        ' The scanner reads its lines from the file named by PDISCAN_SLIPS, so appending to that
        ' file is how each scan is fed.
        Dim file As String = Environment.GetEnvironmentVariable("PDISCAN_SLIPS")
        Dim shown As New List(Of String)
        Harness.Ui(Sub()
                       Dim f As TermA = Harness.Screen()
                       ' Feeding is pointless unless the new screen reports its scanner as
                       ' connected.
                       Assert.True(Harness.GetPriv(f, "scanner_connected"))
                       setUp(f)
                       ' Whatever Harness.Answering gathers while the feed runs becomes `shown`,
                       ' which `check` inspects and Scan returns.
                       shown = Harness.Answering(Sub()
                                                     ' Lines are joined with LF and given a trailing LF
                                                     ' so the last record ends like the rest; the file is
                                                     ' appended to, never rewritten.
                                                     IO.File.AppendAllText(file, String.Join(vbLf, lines) & vbLf)
                                                     Harness.Pump(4000)
                                                 End Sub)
                       ' `check` runs before Close, so it can still read the form's private state.
                       check(f, shown)
                       f.Close()
                   End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub BarcodePutsItsSerialInTheTicketBox()
        Harness.SignIn(1001, "SEW")
        ' A "2|" record is a barcode and "1|" a slip; no setup is needed because the serial only
        ' fills txtTicket.
        Scan(Sub(f) Return, Sub(f, shown) Assert.Equal("100042", f.txtTicket.Text), "2|100042")
    End Sub

    <Fact>
    Public Sub ExactaQuadpotAndScoop6SlipsAreSentAsTheyAreMarked()
        Harness.SignIn(1001, "SEW")
        ' The three slips are scanned in this order, and the assertion below expects their
        ' transactions in the same order.
        Dim exacta As String = Slip(1, New Dictionary(Of Integer, Integer()) From {{6, {5}}, {9, {11}}, {17, {1}}, {14, {3}}})
        Dim quadpot As String = Slip(2, New Dictionary(Of Integer, Integer()) From {{7, {4}}, {11, {1}}, {12, {4}}, {13, {7}}, {14, {10}}})
        Dim scoop6 As String = Slip(3, New Dictionary(Of Integer, Integer()) From {{11, {1, 3, 5, 7, 9, 11}}})
        ' The check needs "TRACKS|NEWBURY POTS" shown exactly twice; on failure it reports every
        ' shown message and the screen's current message.
        Dim shown = Scan(Sub(f)
                             Harness.Romford(f)
                         End Sub, Sub(f, s) Assert.True(2 = s.Where(Function(m) m = "TRACKS|NEWBURY POTS").Count, String.Join(";", s) & " " & CType(Harness.GetPriv(f, "msg"), timedMsg).Message), exacta, quadpot, scoop6)
        Dim tx = wsd.GetTransactions(lid, t.org, t.grp, "", "")
        ' There must be exactly three transactions: the exacta on 0G101, then the quadpot and
        ' scoop6 on 0T102.
        Assert.Equal({"0G101 3 EX 5/2 1", "0T102 3 Q4 1/2/3/4 2", "0T102 1 C6 1/1/1/1/1/1 2"},
                     tx.trx.Select(Function(x) x.tid & " " & x.rac & " " & x.tps & " " & x.txt & " " & x.amt).ToArray)
    End Sub

    <Fact>
    Public Sub IncompleteSlipsAreRefusedAndNothingIsSent()
        Harness.SignIn(1001, "SEW")
        ' This is the quadpot slip above without its row 14 mark.
        Dim noFourthLeg As String = Slip(2, New Dictionary(Of Integer, Integer()) From {{7, {4}}, {11, {1}}, {12, {4}}, {13, {7}}})
        ' This is the exacta slip above with the row 17 mark moved to row 19.
        Dim notInRace As String = Slip(1, New Dictionary(Of Integer, Integer()) From {{6, {5}}, {9, {11}}, {19, {1}}, {14, {3}}})
        Dim romford As Action(Of TermA) = Sub(f)
                                              Harness.Romford(f)
                                          End Sub
        Scan(romford, Sub(f, s) Assert.Equal("FOURTH LEG NOT SELECTED,   BET INCOMPLETE", CType(Harness.GetPriv(f, "msg"), timedMsg).Message), noFourthLeg)
        ' A transaction count of zero after each refused slip shows that nothing reached the
        ' server; each Scan opens a new screen.
        Assert.Equal(0, wsd.GetTransactions(lid, t.org, t.grp, "", "").ntx)
        Scan(romford, Sub(f, s) Assert.Equal("FIRST COLUMN RUNNER 7 NOT IN RACE,   BET INCOMPLETE", CType(Harness.GetPriv(f, "msg"), timedMsg).Message), notInRace)
        Assert.Equal(0, wsd.GetTransactions(lid, t.org, t.grp, "", "").ntx)
    End Sub
End Class
