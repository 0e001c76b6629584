' Fills a list with one row per race whose pool list holds the requested pool code, and hands the
' chosen track's tdx back in tda. Callers set tpx, and optionally both, before showing the dialog;
' Load then scans the di.tk entries and gives each row a status. Picking a listed row closes the
' dialog with OK, while picking the placeholder shown when nothing matches cancels it. The header
' label lets the user drag the dialog. Option Compare Text makes the = and <> string tests here
' case-insensitive.
Option Compare Text
Imports System.Windows.Forms

Public Class trackSelect
    ''' <summary>
    ''' Window class style that adds a drop shadow under the form; it is OR-ed into the base
    ''' CreateParams below.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' Drag state: a left press on the header label sets it and a release clears it, and the press
    ''' point is stored in label coordinates.
    ''' </summary>
    Dim blnMoving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ''' <summary>
    ''' Result for the caller: the tdx of the chosen row, parsed back from its Tag.
    ''' </summary>
    Public tda As Integer = 0
    ''' <summary>
    ''' Pool code to filter by. For each track, "JP" is resolved to J4 or J6, and the resolved code
    ''' is left here.
    ''' </summary>
    Public tpx As String = ""
    ''' <summary>
    ''' When True, a race also needs T6 plus J4 or J6 in its pool list.
    ''' </summary>
    Public both As Boolean = False
    Public ar(0) As Integer
    ''' <summary>
    ''' Set only after at least one real row is listed, so only such a selection ends the dialog
    ''' with OK.
    ''' </summary>
    Dim pools As Boolean = False
    Private Shared ReadOnly rowFont As New Font("Arial", 18, FontStyle.Bold)
    Private Shared ReadOnly statusFont As New Font("Arial", 14, FontStyle.Italic)
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp

        End Get
    End Property

    Private Sub lstTracks_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTracks.SelectedIndexChanged
        If lstTracks.SelectedItems.Count > 0 Then
            ' The "NO MATCHING POOL" placeholder has no Tag, so choosing it cancels.
            If lstTracks.SelectedItems(0).Tag = Nothing Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                tda = Integer.Parse(lstTracks.SelectedItems(0).Tag)
                If pools = True Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If

        End If
    End Sub
    Private Sub trackSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Takes the location of TermA.b12 before the list is filled.
        Me.Location = TermA.b12.Location
        listTracks()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub listTracks()
        Dim txt As String = ""

        ' Keeps the requested code, because tpx is overwritten when "JP" is resolved and must be
        ' reset for each track.
        Dim target As String = tpx

        Dim blnVal As Boolean = False
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0

        Try
            For i = 1 To nts

                ' Only entries with spt "T" whose trk ends in "Pots" are scanned. Each of their
                ' races can add its own row, so a track may appear more than once.
                If (di.tk(i).spt = "T") Then
                    If (di.tk(i).trk.EndsWith("Pots")) Then
                        tpx = target
                        txt = di.tk(i).trk.ToUpper
                        For j = 1 To di.tk(i).nrs
                            If (di.tk(i).rc(j).pls <> "") Then
                                Dim parts As String() = di.tk(i).rc(j).pls.Split(","c)

                                ' Example: "JP" on a track whose nat is "IE" becomes "J4", and any
                                ' other nat gives "J6". The resolved code then stays in place for
                                ' that track's remaining races.
                                If tpx = "JP" Then
                                    If di.tk(i).nat = "IE" Then
                                        tpx = "J4"
                                    Else
                                        tpx = "J6"
                                    End If

                                End If


                                ' Codes must match whole and untrimmed: "T6,J4" contains "J4", but
                                ' "T6, J4" does not. This Contains is not affected by Option
                                ' Compare Text.
                                If parts.Contains(tpx) Then
                                    If both Then
                                        If parts.Contains("T6") And (parts.Contains("J4") Or parts.Contains("J6")) Then
                                            blnVal = True
                                        Else
                                            blnVal = False
                                        End If
                                    Else

                                        blnVal = True
                                    End If
                                    If blnVal Then
                                        Dim it As New ListViewItem()
                                        it.Text = txt
                                        it.ForeColor = Color.White
                                        ' The selection handler parses this Tag back into tda.
                                        it.Tag = di.tk(i).tdx.ToString
                                        it.UseItemStyleForSubItems = False
                                        it.Font = rowFont
                                        Dim si As New ListViewItem.ListViewSubItem()
                                        si.ForeColor = Color.Wheat
                                        si.Font = statusFont
                                        ' Status checks run in this order: finished, then idle,
                                        ' then negative mtp, then crc beyond this race's rac. For
                                        ' example, crc 5 with rac 3 shows PAST RACE, while crc 3
                                        ' with mtp 4 shows MTP 4.
                                        If di.tk(i).dun = 1 Then
                                            si.Text = "FINISHED"
                                            it.ForeColor = Color.Brown
                                        ElseIf di.tk(i).crc = 0 Then
                                            si.Text = "IDLE"
                                            it.ForeColor = Color.FromArgb(140, 140, 140)
                                        ElseIf di.tk(i).mtp < 0 Then
                                            si.ForeColor = Color.Brown
                                            si.Text = "PAST POST"
                                        ElseIf di.tk(i).crc > di.tk(i).rc(j).rac Then
                                            si.ForeColor = Color.Brown
                                            si.Text = "PAST RACE"
                                        Else
                                            si.Text = "MTP " & di.tk(i).mtp.ToString
                                        End If
                                        it.SubItems.Add(si)
                                        lstTracks.Items.Add(it)
                                    End If
                                End If
                            End If
                            ' Runs once per race so the form keeps processing messages while the
                            ' list fills.
                            Application.DoEvents()

                        Next j
                    End If


                End If
            Next i

            ' When nothing is listed, a placeholder without a Tag shows the code that was searched
            ' for, and pools stays False.
            If lstTracks.Items.Count = 0 Then
                Dim it As New ListViewItem()
                it.UseItemStyleForSubItems = False
                it.Font = rowFont
                it.Text = "NO MATCHING POOL"
                it.ForeColor = Color.Brown
                Dim si As New ListViewItem.ListViewSubItem()
                si.Text = tpx
                si.ForeColor = Color.Wheat
                si.Font = statusFont
                it.SubItems.Add(si)
                lstTracks.Items.Add(it)
            Else
                pools = True
            End If

        Catch ex As Exception
            ' Any failure during the scan is shown as a message, and the rows already added stay
            ' in the list.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub LblHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseUp
        If e.Button = MouseButtons.Left Then
            blnMoving = False
        End If
    End Sub

    Private Sub LblHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseDown

        If e.Button = MouseButtons.Left Then

            blnMoving = True
            MouseDownX = e.X
            MouseDownY = e.Y

        End If
    End Sub

    Private Sub LblHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseMove
        If e.Button = MouseButtons.Left Then
            If blnMoving = True Then
                Dim myPoint As New Point
                ' Moves the form by the cursor's offset from the press point, so the grabbed spot
                ' stays under the pointer.
                myPoint.X = Me.Location.X + (e.X - MouseDownX)
                myPoint.Y = Me.Location.Y + (e.Y - MouseDownY)
                Me.Location = myPoint
            End If
        End If

    End Sub
End Class
