' Shows one pool of soccer matches in a three-column grid and lets the user make one pick per
' match, one match at a time, with up to seven outcome buttons. displaySoccer rebuilds the grid
' and team lists from di.tk(tdx), makes the first match current and labels the buttons through
' changeSoccerRace. propClick records a pick for the match at nSoc by colouring its row and
' raising selectPost; btnSoccerWith_Click then moves to the next match, while backupBet, clearBet
' and btnSoccerX_Click undo picks. The grid rows, leg, teamA and teamB share the index nSoc, so
' they are rebuilt together. Option Compare Text makes string comparisons such as cmy = "ATR" and
' a = "*" ignore case.
Option Compare Text

Public Class ctlSoccer
    ''' <summary>
    ''' Raised with the first race of the chosen pool, 1 or 7, when a pool button is clicked.
    ''' </summary>
    Public Event selectRace(ByVal n As Integer)
    ''' <summary>
    ''' Raised from propClick with the runner number behind the clicked button, after the button
    ''' position has been mapped back to a runner.
    ''' </summary>
    Public Event selectPost(ByVal n As Integer)
    ''' <summary>
    ''' Raised with 1 when the next match becomes current and with 4 when all picks are cleared.
    ''' </summary>
    Public Event selectWith(ByVal n As Integer)

    ''' <summary>
    ''' Holds p1 to p7 at indexes 1 to 7 so a button number can be used directly as the index; index
    ''' 0 stays empty.
    ''' </summary>
    Private bProps(7) As Button
    ''' <summary>
    ''' Enabled state given to every prop button at the start of changeSoccerRace, before the layout
    ''' for the runner count sets its own buttons.
    ''' </summary>
    Dim poolsOpen As Boolean = False
    ''' <summary>
    ''' Zero-based index of the current match; it indexes the grid rows, leg, teamA and teamB alike.
    ''' </summary>
    Dim nSoc As Integer = 0

    Dim csr As ctlSoccerResults

    ''' <summary>
    ''' One flag per match row: 0 means no pick yet, 1 means picked, which blocks further clicks in
    ''' propClick and lets btnSoccerWith_Click advance.
    ''' </summary>
    Dim leg As ArrayList
    Dim teamA As ArrayList
    Dim teamB As ArrayList

    ''' <summary>
    ''' Race passed to the results overlay: 1 for the first pool, 7 for the second.
    ''' </summary>
    Dim sportRaceNumber As Integer = 0
    ''' <summary>
    ''' 0 for races 1 to 6, 1 for races 7 to 12; it also indexes the pool totals in pc.
    ''' </summary>
    Dim sportPoolNumber As Integer = 0
    Dim sportVenue As Integer = 0

    Dim img As New ImageList

    Private Sub ctlSoccer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bProps(1) = p1
        bProps(2) = p2
        bProps(3) = p3
        bProps(4) = p4
        bProps(5) = p5
        bProps(6) = p6
        bProps(7) = p7

        ' Created here so clearBet can loop over leg even before displayMatches has filled it.
        leg = New ArrayList

        sportVenue = 1
        sportPoolNumber = 0
        sportRaceNumber = 1
    End Sub
    Private Sub addSoccerImages(ByVal a As String)
        ' Only a name equal to "*" returns early; other names are cleaned the same way
        ' createDefaultImage cleans them.
        If a = "*" Then Exit Sub

        a = a.Replace("'", "")
        If a.Contains("?") Then a = a.Replace("?", " ")

        Dim soccerball_big As String = Application.StartupPath & "\en\images\soccerball_big.png"
        Dim soccerball_small As String = Application.StartupPath & "\en\images\rugbyball_small.png"
        Dim li As String = Nothing
    End Sub
    Private Sub createDefaultImage(ByVal a As String)
        ' Here any name containing "*" is skipped, not only one equal to it.
        If a.Contains("*") Then Exit Sub

        a = a.Replace("'", "")
        a = a.Replace("?", " ")

        ' Builds a 60 by 60 black placeholder with one green diagonal and saves it as PNG to the
        ' cleaned name used as a path.
        Dim bitmap_temp As Bitmap = New Bitmap(60, 60)
        Dim objGraphics As Graphics = Graphics.FromImage(bitmap_temp)
        objGraphics.Clear(Color.Black)
        objGraphics.DrawLine(Pens.Green, 0, 0, bitmap_temp.Width - 1, bitmap_temp.Height - 1)
        bitmap_temp.Save(a, System.Drawing.Imaging.ImageFormat.Png)
        objGraphics.Dispose()
        bitmap_temp.Dispose()
    End Sub
    Private Sub setupSoccerGrid()
        ' Columns are rebuilt on every display; propClick relies on this order: cell 0 team A,
        ' cell 1 the race number, cell 2 team B.
        dgvSoccer.Rows.Clear()
        dgvSoccer.Columns.Clear()


        dgvSoccer.ForeColor = Color.White
        dgvSoccer.BackgroundColor = Color.Black
        dgvSoccer.DefaultCellStyle.BackColor = Color.Transparent

        dgvSoccer.AllowUserToAddRows = False
        dgvSoccer.DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

        Dim col As System.Windows.Forms.DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        With col
            .HeaderText = ""
            .Name = "Column0"
            .Width = 130
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .DefaultCellStyle.ForeColor = Color.White
            .DefaultCellStyle.BackColor = Color.Black
        End With
        Me.dgvSoccer.Columns.Insert(0, col)

        col = New System.Windows.Forms.DataGridViewTextBoxColumn
        With col
            .HeaderText = ""
            .Name = "Column2"
            .Width = 25
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.ForeColor = Color.White
            .DefaultCellStyle.BackColor = Color.Black
        End With
        Me.dgvSoccer.Columns.Insert(1, col)

        col = New System.Windows.Forms.DataGridViewTextBoxColumn
        With col
            .HeaderText = ""
            .Name = "Column4"
            .Width = 130
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.ForeColor = Color.White
            .DefaultCellStyle.BackColor = Color.Black
        End With
        Me.dgvSoccer.Columns.Insert(2, col)
    End Sub
    Private Sub displayMatches()
        Dim tmpRace As Integer = 0
        Dim newRace As Integer = 0

        Dim a As String = String.Empty
        Dim b As String = String.Empty
        Dim c As String = String.Empty
        Dim d As String = String.Empty

        ' Button texts and team labels are blanked before the data checks, so an early exit leaves
        ' no values from the previous display.
        p2.Text = String.Empty
        p3.Text = String.Empty
        p6.Text = String.Empty
        p7.Text = String.Empty

        labTeamA.Text = String.Empty
        labTeamB.Text = String.Empty

        ' New lists replace the old ones so their indexes line up with the rows added below.
        leg = New ArrayList
        teamA = New ArrayList
        teamB = New ArrayList

        ' Any open results overlay is taken off and released, since it was built for the display
        ' being replaced.
        Me.Controls.Remove(csr)
        If csr IsNot Nothing Then csr.Dispose()

        setupSoccerGrid()

        btnP1.Visible = False
        btnP2.Visible = False

        ' Without pool data the method stops here, leaving an empty grid, hidden pool buttons and
        ' empty team lists.
        If di.tk(tdx).pc Is Nothing Then Exit Sub
        If di.tk(tdx).pc(sportPoolNumber) IsNot Nothing Then
            ' The total is the pts of the first rp entry formatted with group separators and two
            ' decimals, e.g. 12345.5 shows as 12,345.50 under an en-US culture.
            labPoolTotal.Text = Convert.ToDouble(di.tk(tdx).pc(sportPoolNumber).rp(0).pts).ToString("N")
        Else
            labPoolTotal.Text = Nothing
        End If

        Dim dateSoccer As DateTime
        ' The race's own dst is used only when dun is 0 and dst parses as a date; otherwise the
        ' date in dat is used.
        If di.tk(tdx).dun = 0 Then
            If IsDate(di.tk(tdx).rc(sportRaceNumber).dst) Then
                dateSoccer = DateTime.Parse(di.tk(tdx).rc(sportRaceNumber).dst)
            Else
                dateSoccer = DateTime.Parse(dat)
            End If
        Else
            dateSoccer = DateTime.Parse(dat)
        End If

        If di.tk(tdx).rc(sportRaceNumber) IsNot Nothing Then
            labKickOffTime.Text = di.tk(tdx).rc(sportRaceNumber).ptm
        Else
            labKickOffTime.Text = "n/a"
        End If

        ' For cmy "ATR" the date is shown day first, otherwise year first; DateTime.Parse here
        ' receives the date converted back to text.
        If cmy = "ATR" Then
            labMatchDate.Text = DateTime.Parse(dateSoccer).ToString("dd-MM-yyyy")
        Else
            labMatchDate.Text = dateSoccer.ToString("yyyy-MM-dd")
        End If

        ' Twelve races are split into two pools of six chosen by sportPoolNumber; any other count
        ' lists every race.
        If di.tk(tdx).nrs = 12 Then
            btnP1.Visible = True
            btnP2.Visible = True

            Select Case sportPoolNumber
                Case 0
                    btnP1.BackColor = Color.Green
                    btnP2.BackColor = Color.FromArgb(30, 30, 30)
                    For tmpRace = 1 To 6
                        ' Team A is runner 1 and team B is the last runner, at index nrn; a ? in a
                        ' name becomes a space.
                        a = di.tk(tdx).rc(tmpRace).rn(1).nam.Replace("?", " ")
                        addSoccerImages(a)
                        c = di.tk(tdx).rc(tmpRace).rn(di.tk(tdx).rc(tmpRace).nrn).nam.Replace("?", " ")
                        addSoccerImages(c)
                        teamA.Add(a)
                        teamB.Add(c)

                        dgvSoccer.Rows.Add()
                        dgvSoccer.Rows((tmpRace - 1)).Cells(0).Value = a
                        dgvSoccer.Rows((tmpRace - 1)).Cells(1).Value = tmpRace.ToString
                        dgvSoccer.Rows((tmpRace - 1)).Cells(2).Value = c

                        ' One 0 per row keeps leg the same length as the grid.
                        leg.Add(0)
                    Next
                    dgvSoccer.Refresh()

                Case 1
                    btnP1.BackColor = Color.FromArgb(30, 30, 30)
                    btnP2.BackColor = Color.Green

                    For tmpRace = 7 To 12
                        ' Races 7 to 12 fill rows 0 to 5, e.g. race 9 goes to row 2 while cell 1
                        ' still shows 9.
                        newRace = tmpRace - 7
                        a = di.tk(tdx).rc(tmpRace).rn(1).nam.Replace("?", " ")
                        addSoccerImages(a)

                        c = di.tk(tdx).rc(tmpRace).rn(di.tk(tdx).rc(tmpRace).nrn).nam.Replace("?", " ")
                        addSoccerImages(c)
                        teamA.Add(a)
                        teamB.Add(c)

                        dgvSoccer.Rows.Add()
                        dgvSoccer.Rows(newRace).Cells(0).Value = a
                        dgvSoccer.Rows(newRace).Cells(1).Value = tmpRace.ToString
                        dgvSoccer.Rows(newRace).Cells(2).Value = c

                        leg.Add(0)
                    Next
                    dgvSoccer.Refresh()
            End Select
        Else
            For tmpRace = 1 To di.tk(tdx).nrs
                a = di.tk(tdx).rc(tmpRace).rn(1).nam.Replace("?", " ")
                addSoccerImages(a)
                c = di.tk(tdx).rc(tmpRace).rn(di.tk(tdx).rc(tmpRace).nrn).nam.Replace("?", " ")
                addSoccerImages(c)
                teamA.Add(a)
                teamB.Add(c)

                dgvSoccer.Rows.Add()
                dgvSoccer.Rows((tmpRace - 1)).Cells(0).Value = a
                dgvSoccer.Rows((tmpRace - 1)).Cells(1).Value = tmpRace.ToString
                dgvSoccer.Rows((tmpRace - 1)).Cells(2).Value = c

                leg.Add(0)
            Next
        End If
        ' The first match becomes current and the buttons are labelled from race 1 in either pool.
        nSoc = 0
        changeSoccerRace(1)

    End Sub
    Private Sub changeSoccerRace(ByVal r As Integer)
        Dim bCount As Integer

        ' Every button starts as poolsOpen with no text, so a runner count with no layout below
        ' leaves them all that way.
        For bCount = 1 To 7
            bProps(bCount).Enabled = poolsOpen
            bProps(bCount).Text = Nothing
        Next

        ' The team labels follow nSoc, not r.
        labTeamA.Text = teamA.Item(nSoc).ToUpper
        labTeamB.Text = teamB.Item(nSoc).ToUpper

        ' mrn takes the runner count of race r, while the layout below is chosen from race 1's
        ' count.
        mrn = di.tk(tdx).rc(r).nrn
        ' Three runners use buttons 1, 4 and 5, so middle button 4 carries runner 2 and the sides
        ' carry runners 1 and 3.
        If di.tk(tdx).rc(1).nrn = 3 Then
            bProps(1).Enabled = True
            bProps(2).Enabled = False
            bProps(3).Enabled = False
            bProps(4).Enabled = True
            bProps(5).Enabled = True
            bProps(6).Enabled = False
            bProps(7).Enabled = False

            bProps(1).Text = di.tk(tdx).rc(r).rn(1).jky
            bProps(4).Text = di.tk(tdx).rc(r).rn(2).jky
            bProps(5).Text = di.tk(tdx).rc(r).rn(3).jky
        ElseIf (di.tk(tdx).rc(1).nrn = 5) Then
            bProps(1).Enabled = True
            bProps(2).Enabled = True
            bProps(3).Enabled = False
            bProps(4).Enabled = True
            bProps(5).Enabled = True
            bProps(6).Enabled = True
            bProps(7).Enabled = False

            bProps(1).Text = di.tk(tdx).rc(r).rn(1).jky
            bProps(2).Text = di.tk(tdx).rc(r).rn(2).jky
            bProps(4).Text = di.tk(tdx).rc(r).rn(3).jky
            bProps(5).Text = di.tk(tdx).rc(r).rn(4).jky
            bProps(6).Text = di.tk(tdx).rc(r).rn(5).jky
        ElseIf (di.tk(tdx).rc(1).nrn = 6) Then
            bProps(1).Enabled = True
            bProps(2).Enabled = True
            bProps(3).Enabled = True
            bProps(4).Enabled = False
            bProps(5).Enabled = True
            bProps(6).Enabled = True
            bProps(7).Enabled = True

            bProps(1).Text = di.tk(tdx).rc(r).rn(1).jky
            bProps(2).Text = di.tk(tdx).rc(r).rn(2).jky
            bProps(3).Text = di.tk(tdx).rc(r).rn(3).jky
            bProps(5).Text = di.tk(tdx).rc(r).rn(5).jky
            bProps(6).Text = di.tk(tdx).rc(r).rn(6).jky
            bProps(7).Text = di.tk(tdx).rc(r).rn(4).jky
        ElseIf (di.tk(tdx).rc(1).nrn = 7) Then
            bProps(1).Enabled = True
            bProps(2).Enabled = True
            bProps(3).Enabled = True
            bProps(4).Enabled = True
            bProps(5).Enabled = True
            bProps(6).Enabled = True
            bProps(7).Enabled = True

            bProps(1).Text = di.tk(tdx).rc(r).rn(1).jky
            bProps(2).Text = di.tk(tdx).rc(r).rn(2).jky
            bProps(3).Text = di.tk(tdx).rc(r).rn(3).jky
            bProps(4).Text = di.tk(tdx).rc(r).rn(4).jky
            bProps(5).Text = di.tk(tdx).rc(r).rn(5).jky
            bProps(6).Text = di.tk(tdx).rc(r).rn(6).jky
            bProps(7).Text = di.tk(tdx).rc(r).rn(7).jky
        End If

        dgvSoccer.ClearSelection()
    End Sub
    Private Sub propClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p2.Click, p1.Click, p6.Click, p3.Click, p4.Click, p7.Click, p5.Click
        ' One pick per match: once leg is 1 the click is ignored until backupBet or clearBet
        ' resets it.
        If leg.Item(nSoc) = 1 Then Exit Sub

        Dim pb As Integer
        ' a starts as the button number from the Tag and becomes the runner number sent with
        ' selectPost; pb keeps the button number for choosing the colour.
        Dim a As Integer = CInt(DirectCast(sender, System.Windows.Forms.Control).Tag)
        pb = a

        Dim ii As Integer = 0
        Dim ir As Integer = 0
        ' Button numbers map back to the runner placed on them, e.g. with five runners button 5
        ' becomes runner 4; each If sees the value left by the one before, so reordering them
        ' could chain mappings.
        If di.tk(tdx).rc(1).nrn = 3 Then
            If a = 5 Then a = 3
            If a = 4 Then a = 2

        ElseIf di.tk(tdx).rc(1).nrn = 5 Then
            If a = 4 Then a = 3
            If a = 5 Then a = 4
            If a = 6 Then a = 5

        ElseIf di.tk(tdx).rc(1).nrn = 6 Then
            If a = 7 Then a = 4

        ElseIf di.tk(tdx).rc(1).nrn = 7 Then
            If a = 7 Then a = 4
        End If

        ' ii picks the cell to colour, 0 for team A's side, 2 for team B's side and 1 for the
        ' middle button; ir marks six-runner buttons 3 and 7.
        Select Case di.tk(tdx).rc(1).nrn
            Case 3
                If pb = 1 Then
                    ii = 0
                ElseIf pb = 4 Then
                    ii = 1
                ElseIf pb = 5 Then
                    ii = 2
                End If

            Case 5
                If pb < 4 Then
                    ii = 0
                ElseIf pb = 4 Then
                    ii = 1
                ElseIf pb > 4 Then
                    ii = 2
                End If

            ' With six runners button 6 gives ii 2, so only cell 2 turns green, while button 3 or
            ' 7 colours both team cells purple.
            Case 6
                If pb = 3 Then
                    ir = 1
                ElseIf pb < 4 Then
                    ii = 0
                ElseIf pb = 7 Then
                    ir = 1
                ElseIf pb > 3 Then
                    ii = 2
                End If
            Case 7
                If pb < 4 Then
                    ii = 0
                ElseIf pb = 4 Then
                    ii = 1
                ElseIf pb > 4 Then
                    ii = 2
                End If
        End Select

        ' The middle choice colours both team cells brown.
        If ii = 1 Then
            If nSoc <= dgvSoccer.Rows.Count Then
                dgvSoccer.Rows(nSoc).Cells(0).Style.BackColor = Color.Brown
                dgvSoccer.Rows(nSoc).Cells(2).Style.BackColor = Color.Brown
            End If
        ElseIf ir = 1 Then
            dgvSoccer.Rows(nSoc).Cells(0).Style.BackColor = Color.Purple
            dgvSoccer.Rows(nSoc).Cells(2).Style.BackColor = Color.Purple
        Else
            ' Otherwise only the chosen side, cell 0 or 2, turns green.
            dgvSoccer.Rows(nSoc).Cells(ii).Style.BackColor = Color.Green
        End If
        leg.Item(nSoc) = 1

        RaiseEvent selectPost(a)
    End Sub
    Public Sub backupBet()

        ' Color.Empty lets the black column default show again; after stepping back, the earlier
        ' match keeps its flag of 1 and its colour.
        dgvSoccer.Rows(nSoc).Cells(0).Style.BackColor = Color.Empty
        dgvSoccer.Rows(nSoc).Cells(2).Style.BackColor = Color.Empty
        leg.Item(nSoc) = 0
        If nSoc > 0 Then
            nSoc -= 1
            labTeamA.Text = teamA.Item(nSoc).ToUpper
            labTeamB.Text = teamB.Item(nSoc).ToUpper
        End If

    End Sub
    Private Sub btnSoccerWith_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSoccerWith.Click
        Dim n_events As Integer = 0

        ' With twelve races only the six matches of the shown pool can be stepped through.
        If di.tk(tdx).nrs = 12 Then
            n_events = 6
        Else
            n_events = di.tk(tdx).nrs
        End If

        ' Advances only when the current match has a pick and is not the last, e.g. with six
        ' matches nSoc stops at 5.
        If nSoc < (n_events - 1) And leg.Item(nSoc) = 1 Then
            nSoc += 1
            labTeamA.Text = teamA.Item(nSoc).ToUpper
            labTeamB.Text = teamB.Item(nSoc).ToUpper

            RaiseEvent selectWith(1)
        End If
    End Sub
    Public Sub clearBet()
        Dim r As DataGridViewRow
        Dim c As DataGridViewColumn

        ' Every cell is set to black, the same as the column defaults, including the race number
        ' column.
        For Each r In dgvSoccer.Rows
            For Each c In dgvSoccer.Columns
                dgvSoccer.Rows(r.Index).Cells(c.Index).Style.BackColor = Color.Black
            Next
        Next
        ' Returns to the first match and resets every pick flag, so picks start again from the
        ' top.
        nSoc = 0
        If Not teamA Is Nothing AndAlso teamA.Count > 0 Then labTeamA.Text = teamA.Item(nSoc).ToUpper
        If Not teamB Is Nothing AndAlso teamA.Count > 0 Then labTeamB.Text = teamB.Item(nSoc).ToUpper

        Dim i As Integer
        For i = 0 To leg.Count - 1
            leg.Item(i) = 0
        Next

    End Sub
    Private Sub btnSoccerX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSoccerX.Click
        ' The parent hears of the reset through selectWith(4) only after the control's own state
        ' is cleared.
        clearBet()
        RaiseEvent selectWith(4)
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' Converts the zero-based row index to the one-based race number changeSoccerRace expects,
        ' e.g. row 0 gives race 1.
        changeSoccerRace(e.RowIndex + 1)

    End Sub

    Private Sub btnP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP1.Click
        ' The pool state is set before the event and the redisplay so both see the new pool.
        sportPoolNumber = 0
        sportRaceNumber = 1

        RaiseEvent selectRace(1)

        displaySoccer()
    End Sub
    Private Sub btnP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP2.Click
        ' The second pool starts at race 7 and its total is read from pc(1).
        sportPoolNumber = 1
        sportRaceNumber = 7

        RaiseEvent selectRace(7)

        displaySoccer()
    End Sub
    Private Sub dgvSoccer_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvSoccer.SelectionChanged
        ' Unselects the first selected cell on any selection change, so no selection highlight
        ' sits over the pick colours.
        If dgvSoccer.SelectedCells.Count > 0 Then dgvSoccer.SelectedCells(0).Selected = False
    End Sub
    Private Sub btnSoccerResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoccerResults.Click

        ' Each click builds a new results overlay over the whole control at 0,0, for
        ' sportRaceNumber (1 or 7 when there are two pools). The overlay closed before is released
        ' here, not in its own close click.
        If csr IsNot Nothing Then csr.Dispose()
        csr = New ctlSoccerResults
        AddHandler csr.soccerResultsControlHide, AddressOf soccerResultsControlHideDelegate
        Me.Controls.Add(csr)
        csr.Location = New Point(0, 0)
        csr.BringToFront()
        csr.race = sportRaceNumber
        csr.results()

    End Sub
    ''' <summary>
    ''' Only takes the overlay off the control; it is disposed on the next results click or
    ''' redisplay, and any exception from the removal is ignored.
    ''' </summary>
    Private Sub soccerResultsControlHideDelegate()
        Try
            Me.Controls.Remove(csr)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Public entry point for the parent to rebuild the whole display from the current data.
    ''' </summary>
    Public Sub displaySoccer()
        displayMatches()
    End Sub

End Class
