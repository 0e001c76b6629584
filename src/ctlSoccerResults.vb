' Fetches soccer results for the currently selected ticket entry and shows them as rows in a list
' view plus a set of detail labels. It also lets the host hide the control through an event. The
' host sets race before calling results, which clears the list, requests the data and chooses a
' layout from the number of result rows. The close button only raises soccerResultsControlHide and
' leaves the hiding to whoever handles it. Option Compare Text makes string comparisons here, such
' as the cmy check, case-insensitive.
Option Compare Text

Public Class ctlSoccerResults


    Dim i As Int32 = 0
    Dim w As String = String.Empty
    Dim p As String = String.Empty
    Dim s As String = String.Empty
    Dim a As String = String.Empty
    Dim b As String = String.Empty

    Private lvi As ListViewItem 'obj.reutilitzable per pintar a la llista de posicions el resultats(SPB, SPT, QAP)

    ''' <summary>
    ''' Selects which half of a 12-row result is shown: 1 shows rows 0 to 5, and 7 shows rows 6 to
    ''' 11. With 12 rows and any other value, the list stays empty and the labels keep whatever they
    ''' held before.
    ''' </summary>
    Public race As Int32 = 0

    ''' <summary>
    ''' Rebuilds the display on each call by clearing the list first. Only the first event, mei(0),
    ''' is ever read, even when nei reports more than one.
    ''' </summary>
    Public Sub results()

        Dim date1 As New DateTime

        Dim c As Integer = 0

        lstResults.Items.Clear()

        ' This local s hides the class field of the same name, so the field is left untouched by
        ' this method.
        Dim s As New MeldeVik.SoccerResults


        s = wsd.GetSoccerResults(di.tk(tdx).tid)

        ' With no events, only a "NO RESULT" row is added and the detail labels are blanked.
        If s.nei = 0 Then
            labMatchResultDate.Text = Nothing
            labCom.Text = Nothing
            labMatch.Text = Nothing
            labLeagueTitle.Text = Nothing
            labResults.Text = Nothing
            labBetType.Text = Nothing
            labDividend.Text = Nothing
            labGross.Text = Nothing
            labNet.Text = Nothing
            labTickets.Text = Nothing
            labRe2.Text = Nothing
            labDv2.Text = Nothing
            labGr2.Text = Nothing
            labNe2.Text = Nothing
            labTk2.Text = Nothing
            labStatus.Text = Nothing
            lvi = New ListViewItem
            lvi.Text = String.Empty
            lvi.SubItems.Add("NO RESULT")
            lstResults.Items.Add(lvi)

        Else
            ' If the date text does not parse, date1 keeps its default DateTime value, so the
            ' label shows 01-01-0001 or 0001-01-01 rather than staying blank.
            If IsDate(s.mei(0).dat) Then
                date1 = Date.Parse(s.mei(0).dat) 'Convertir a Date
            End If

            ' Because of Option Compare Text, "atr" in any casing also selects the day-first
            ' format.
            If cmy = "ATR" Then
                labMatchResultDate.Text = date1.ToString("dd-MM-yyyy")
            Else
                labMatchResultDate.Text = date1.ToString("yyyy-MM-dd")
            End If

            ' Twelve rows are treated as two sets of six. Each branch reads its summary from the
            ' first row of its set, and race 7 uses the dv2/gr2/ne2/tk2 fields instead of
            ' dvn/grs/net/tks.
            If s.mei(0).nri = 12 Then
                If race = 1 Then
                    For c = 0 To 5
                        lvi = New ListViewItem
                        lvi.Text = String.Empty
                        lvi.SubItems.Add(s.mei(0).mri(c).tam)
                        lvi.SubItems.Add(s.mei(0).mri(c).tas)
                        lvi.SubItems.Add(s.mei(0).mri(c).tbs)
                        lvi.SubItems.Add(s.mei(0).mri(c).tbm)
                        lstResults.Items.Add(lvi)
                    Next

                    labCom.Text = s.mei(0).mri(0).com
                    labMatch.Text = s.mei(0).mri(0).mtc
                    labLeagueTitle.Text = s.mei(0).mri(0).lte
                    ' With 12 rows, nri / 2 gives 6 as a Double, which concatenates as "6", so the
                    ' label reads "6/6".
                    labResults.Text = (s.mei(0).nri / 2) & "/" & (s.mei(0).nri / 2)
                    labBetType.Text = s.mei(0).mri(0).tps

                    labDividend.Text = s.mei(0).mri(0).dvn.ToString("N")
                    labGross.Text = s.mei(0).mri(0).grs.ToString("N")

                    If IsNumeric(s.mei(0).mri(0).net) Then
                        labNet.Text = s.mei(0).mri(0).net.ToString("N")
                    Else
                        labNet.Text = s.mei(0).mri(0).net.ToString()
                    End If

                    labTickets.Text = s.mei(0).mri(0).tks
                    ' The second-tier labels are cleared because this layout shows only one set of
                    ' payout figures.
                    labRe2.Text = Nothing
                    labDv2.Text = Nothing
                    labGr2.Text = Nothing
                    labNe2.Text = Nothing
                    labTk2.Text = Nothing
                    labStatus.Text = s.mei(0).mri(0).sts
                Else
                    If race = 7 Then
                        For c = 6 To 11
                            lvi = New ListViewItem
                            lvi.Text = String.Empty
                            lvi.SubItems.Add(s.mei(0).mri(c).tam)
                            lvi.SubItems.Add(s.mei(0).mri(c).tas)
                            lvi.SubItems.Add(s.mei(0).mri(c).tbs)
                            lvi.SubItems.Add(s.mei(0).mri(c).tbm)
                            lstResults.Items.Add(lvi)
                        Next
                        labCom.Text = s.mei(0).mri(6).com
                        labMatch.Text = s.mei(0).mri(6).mtc
                        labLeagueTitle.Text = s.mei(0).mri(6).lte
                        labResults.Text = (s.mei(0).nri / 2) & "/" & (s.mei(0).nri / 2)
                        labBetType.Text = s.mei(0).mri(6).tps
                        labDividend.Text = s.mei(0).mri(6).dv2.ToString("N")
                        labGross.Text = s.mei(0).mri(6).gr2.ToString("N")
                        If IsNumeric(s.mei(0).mri(6).ne2) Then
                            labNet.Text = s.mei(0).mri(6).ne2.ToString("N")
                        Else
                            labNet.Text = s.mei(0).mri(6).ne2.ToString()
                        End If
                        labTickets.Text = s.mei(0).mri(6).tk2
                        labRe2.Text = Nothing
                        labDv2.Text = Nothing
                        labGr2.Text = Nothing
                        labNe2.Text = Nothing
                        labTk2.Text = Nothing
                        labStatus.Text = s.mei(0).mri(6).sts

                    End If
                End If
            Else

                ' For any row count other than 12, every row from 0 to nri - 1 is listed in order,
                ' with no split by race.
                For c = 0 To s.mei(0).nri - 1
                    lvi = New ListViewItem
                    lvi.Text = String.Empty
                    lvi.SubItems.Add(s.mei(0).mri(c).tam)
                    lvi.SubItems.Add(s.mei(0).mri(c).tas)
                    lvi.SubItems.Add(s.mei(0).mri(c).tbs)
                    lvi.SubItems.Add(s.mei(0).mri(c).tbm)
                    lstResults.Items.Add(lvi)
                Next

                labCom.Text = s.mei(0).mri(0).com
                labMatch.Text = s.mei(0).mri(0).mtc
                labLeagueTitle.Text = s.mei(0).mri(0).lte
                labResults.Text = s.mei(0).nri & "/" & s.mei(0).nri
                labStatus.Text = s.mei(0).mri(0).sts
                labBetType.Text = s.mei(0).mri(0).tps

                labDividend.Text = s.mei(0).mri(0).dvn.ToString("N")
                labGross.Text = s.mei(0).mri(0).grs.ToString("N")
                labNet.Text = s.mei(0).mri(0).net.ToString("N")
                labTickets.Text = s.mei(0).mri(0).tks
                ' The second tier is shown as one fewer than the total, so nri = 10 gives "9/10"
                ' beside the "10/10" in labResults.
                labRe2.Text = (s.mei(0).nri - 1) & "/" & s.mei(0).nri
                labDv2.Text = s.mei(0).mri(0).dv2.ToString("N")
                labGr2.Text = s.mei(0).mri(0).gr2.ToString("N")
                labNe2.Text = s.mei(0).mri(0).ne2.ToString("N")
                labTk2.Text = s.mei(0).mri(0).tk2

            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises the event instead of hiding the control directly, so the parent decides what closing
    ''' means.
    ''' </summary>
    Private Sub btnCloseSoccerResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSoccerResults.Click
        RaiseEvent soccerResultsControlHide()
    End Sub

    Public Event soccerResultsControlHide()

   

End Class
