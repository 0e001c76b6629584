' Refreshes the race status panel, toggles an embedded cash-drawer control, appends cash-register
' and transaction lines to text files under AppPath, deletes aged files, and builds bet text from
' key and runner-button presses. Form fields such as txt, LastKey, rlx, rmx, rcx, crc and tdx
' carry bet-building and race-selection state between these methods. pickRunner and callWith both
' append to txt and do nothing to it once BetSet is True. Option Compare Text makes string
' comparisons such as cmy = "ATR" case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class TermA
    Inherits System.Windows.Forms.Form

    Private Sub RaceStatus()
        Try
            ' Only for cmy "ATR" is dat parsed and reformatted as day-month-year; otherwise it is
            ' shown unchanged. A dat that cannot be parsed ends up in the Catch below.
            If cmy = "ATR" Then
                labEventDate.Text = DateTime.Parse(dat).ToString("dd-MM-yyyy")
            Else
                labEventDate.Text = dat
            End If

            DisplayBalance()
            ' Lets the balance label repaint before the status checks run.
            Application.DoEvents()

            ' The checks are tested in order: crc 0 gives IDLE even for a finished race, then dun
            ' 1 gives DONE and dun 2 gives ABND. Only after those does mtp count: mtp 1 gives
            ' POST, below 1 gives STOP, and mtp 7 gives "MTP 7".
            If tdx > 0 Then
                If crc = 0 Then
                    labMtpText("IDLE")

                ElseIf di.tk(tdx).dun = 1 Then
                    labMtpText("DONE")

                ElseIf di.tk(tdx).dun = 2 Then
                    labMtpText("ABND")

                ElseIf di.tk(tdx).mtp = 1 Then
                    labMtpText("POST")

                ElseIf di.tk(tdx).mtp < 1 Then
                    labMtpText("STOP")

                Else
                    mtp = di.tk(tdx).mtp
                    labMtpText("MTP " & mtp.ToString)
                End If
            End If

            If crc > 0 And tdx > 0 Then
                ' When the highlighted race no longer matches di.tk(tdx).crc, the old crc button
                ' and any rac button go back to dark gray before the new race is highlighted.
                If crc <> di.tk(tdx).crc Then
                    bRace(crc).BackColor = Color.FromArgb(30, 30, 30)
                    If rac > 0 Then bRace(rac).BackColor = Color.FromArgb(30, 30, 30)
                    crc = di.tk(tdx).crc
                    ' For example, crc 99 with rce 5 becomes 5 and highlights bRace(5); a result
                    ' of 0 highlights no button.
                    If crc = 99 Then crc = di.tk(tdx).rce
                    If crc > 0 Then bRace(crc).BackColor = Me.SelectColor
                    labCrcText(crc.ToString)
                End If
            End If

        Catch ex As Exception
            displayMessage("RACE STATUS ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
    Private Sub EditCashDrawer()
        ' The Brown back colour acts as the open flag for the cash control. On close, handlers are
        ' removed before Dispose so the form stops receiving events from the discarded control.
        If btnCash.BackColor = Color.Brown Then
            btnCash.BackColor = Color.FromArgb(30, 30, 30)
            RemoveHandler Me.csh.displayCash, AddressOf DisplayCash
            RemoveHandler Me.csh.cashRegisterAdd, AddressOf CashRegisterAdd
            Me.Controls.Remove(Me.csh)
            Me.csh.Dispose()
        Else
            btnCash.BackColor = Color.Brown
            Me.csh = New ctlCash
            Me.Controls.Add(csh)
            AddHandler Me.csh.displayCash, AddressOf DisplayCash
            AddHandler Me.csh.cashRegisterAdd, AddressOf CashRegisterAdd
            csh.BringToFront()
            ' The control is placed at bP11 and stretched to the right edge of bP1.
            csh.Location = bP11.Location
            csh.Width = bP1.Left + bP1.Width - bP11.Left
        End If
        focusTxtTicket()
    End Sub
    Private Function CheckAddress(ByVal URL As String) As Boolean
        ' Returns True only if a response is obtained; any exception while creating the request or
        ' getting the response gives False.
        Try
            Dim req As System.Net.WebRequest = System.Net.WebRequest.Create(URL)
            Dim resp As System.Net.WebResponse = req.GetResponse
            resp.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Public Sub CashRegisterAdd(ser As String, amt As Double, stx As Double, pay As Double, wtx As Double, rfd As Double, rtx As Double)

        Dim dat As String = Date.Now.ToString("yyyy-MM-dd")
        ' "hh" is a 12-hour clock with no AM/PM marker.
        Dim tim As String = Date.Now.ToString("hh:mm")
        Try
            ' An empty serial is stored as a placeholder text.
            If ser = "" Then ser = "NO SERIAL NUMBER"
            Using t As New IO.StreamWriter(AppPath & "\cash\cashRegister.txt", True)
                t.WriteLine(dat & "," & tim & "," & ser & "," & amt.ToString("N") & "," & stx.ToString("N") & "," & pay.ToString("N") & "," & wtx.ToString("N") & "," & rfd.ToString("N") & "," & rtx.ToString("N"))
            End Using
        Catch ex As IO.IOException
            displayMessage("CASH REGISTER ENTRY ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
    Private Sub deleteCashFile()
        Try
            ' Cash files starting with t.ven are deleted after 7 days by creation time, and sync
            ' TRX files after 31 days. The inner Try lets one undeletable file be skipped without
            ' stopping the loop, and the outer Try swallows errors such as a missing folder.
            Dim dir As DirectoryInfo = New DirectoryInfo(AppPath & "\cash")
            Dim fil() As FileInfo = dir.GetFiles(t.ven & "*.txt")
            Dim f As FileInfo
            For Each f In fil
                Try
                    If (f.CreationTime < Date.Now.AddDays(-7)) Then f.Delete()
                Catch
                End Try
            Next

            dir = New DirectoryInfo(AppPath & "\sync")
            fil = dir.GetFiles("TRX*.txt")
            For Each f In fil
                Try
                    If (f.CreationTime < Date.Now.AddDays(-31)) Then f.Delete()
                Catch
                End Try
            Next

        Catch
        End Try
    End Sub
    Private Sub StoreTransactions(ByVal r As MeldeVik.BetReply)
        Dim tex As String = ""
        Try
            ' Appends one pipe-delimited line to a per-date file named from r.dat. The first field
            ' is vid in voucher mode, otherwise modMain.t.lid.
            Using t As New StreamWriter(AppPath & "\sync\" & "TRX" & r.dat & ".txt", True)
                If inVoucherMode = True Then
                    tex = vid.ToString
                Else
                    ' Qualified with modMain because inside this Using block t names the
                    ' StreamWriter.
                    tex = modMain.t.lid.ToString
                End If
                tex += "|" & r.tid
                tex += "|" & r.ser
                tex += "|" & r.dat
                tex += "|" & r.btm
                tex += "|" & r.sig
                tex += "|" & r.rac.ToString
                tex += "|" & modMain.t.exr.ToString("N")
                tex += "|" & r.dol.ToString("N")
                tex += "|" & r.won.ToString
                tex += "|" & r.tps
                tex += "|" & r.txt
                tex += "|" & r.amt.ToString("N")
                tex += "|" & r.stx.ToString("N")
                tex += "|" & r.spt
                t.WriteLine(tex)
            End Using
        Catch ex As IOException
            displayMessage("TRANSACTIONS REGISTER ENTRY", errorMessageDelaySeconds)
        End Try
    End Sub
    Private Sub ResetPoolButtons()
        clearMessage()
        ' Only pool buttons 1 to 20 are reset.
        For i As Integer = 1 To 20
            bPool(i).ForeColor = Color.White
            bPool(i).BackColor = Color.Black
        Next
    End Sub
    Private Sub RefreshData()
        lstPoolTotals.Items.Clear()
        btnAllData.Enabled = False
        showLoading()
        dat = ""
        ' The timer is stopped while tracks reload and is restarted only after ChangeUp and
        ' removal of lod.
        Me.GDtimerA.Stop()

        GetWASPTracks()

        ChangeUp()
        Me.Controls.Remove(Me.lod)
        Me.lod.Dispose()
        btnAllData.Enabled = True
        focusTxtTicket()
        Me.GDtimerA.Start()
    End Sub
    Private Sub callWith(ByVal i As Integer)
        ' With no track selected (tdx 0), every key is ignored.
        If tdx = 0 Then

        Else
            '*********************************************
            '   PARTS OF BET BUILDING
            '*********************************************


            Dim p As Integer = 0

            ' The cases are: 1 closes a leg with "/", 2 takes all runners, 3 sets BOX mode, 4
            ' resets the bet, and 5 toggles vOnly.
            Select Case i

                Case 1

                    ' Ignored once the bet is set, after a repeated "/", on empty text, or on the
                    ' last leg of a multi-leg bet.
                    If BetSet = True Or LastKey = "/" Or txt = "" Then Exit Sub
                    If rmx > 1 And rlx = rmx Then Exit Sub
                    txt += "/"
                    LastKey = "/"
                    prm = "KEY"
                    ' For example, with rmx 3 and rlx 1 the leg moves to 2, rcx becomes
                    ' LegList(2), and the label shows "Enter Leg  2 of 3   Race " and that race
                    ' number.
                    If rmx > 1 And rlx < rmx Then
                        rlx = rlx + 1
                        rcx = LegList(rlx)
                        DisplayPosts()
                        backupBetVisible(True)
                        lab1Text(trk & " (" & tid & ")")
                        labLegs.Text = "Enter Leg  " & rlx.ToString & " of " & rmx.ToString & "   Race " & rcx.ToString
                        ShowBetText()
                    End If

                Case 2
                    If BetSet = True Then Exit Sub
                    If LastKey <> "/" And rlx > 1 Then txt += "/"
                    prm = "KEY"
                    txt += "#"
                    LastKey = "#"
                    ' Adds the PostCodec code of every non-scratched post from 1 to the race's mxr
                    ' into AllTxt for the current leg, while txt itself only gets "#".
                    For p = 1 To di.tk(tdx).rc(rcx).mxr
                        If Scratch(p) = False Then
                            AllTxt(rlx) += PostCodec(p, "")
                        End If
                    Next
                    If rmx > 1 And rlx < rmx Then
                        rlx = rlx + 1
                        rcx = LegList(rlx)
                        DisplayPosts()
                        backupBetVisible(True)
                        lab1Text(trk & " (" & tid & ")")
                        labLegs.Text = "Enter Leg  " & rlx.ToString & " of " & rmx.ToString & "   Race " & rcx.ToString
                        ' Unlike case 1, the separator is added after the leg advances, so the
                        ' next leg starts right after a "/".
                        txt += "/"
                        LastKey = "/"
                    End If
                    ShowBetText()

                Case 3
                    If BetSet = True Then Exit Sub
                    prm = "BOX"
                    ShowBetText()
                Case 4
                    ' Case 4 runs even after BetSet, unlike cases 1, 2, 3 and 5.
                    txt = ""
                    setVonly(False)
                    DoResetBet()
                    expandBetLabel(False)

                Case 5 ' View Bets toggle button
                    If BetSet = True Then Exit Sub
                    If vOnly = True Then
                        setVonly(False)
                    Else
                        setVonly(True)
                    End If


            End Select

        End If
    End Sub
    Private Function checkOblanix() As Boolean
        Dim e As Boolean = False
        Select Case t.ven
            Case "Outlet01", "Outlet02", "Outlet03", "Outlet04", "Outlet05", "Outlet06", "Outlet07", "Outlet08", "Outlet09"
                e = True
        End Select
        ' The hidden ctlOblanix is created only for cmy "SEW" and only when lid is "1234" or the
        ' venue is in the list above. Handlers are attached before the balance is requested, and
        ' the result tells the caller whether the control exists.
        If ((lid = "1234") Or e = True) And cmy.ToUpper = "SEW" Then
            Me.oblanix = New ctlOblanix
            AddHandler Me.oblanix.atgBalance, AddressOf atgBalanceDelegate
            AddHandler Me.oblanix.atgControlRemove, AddressOf atgControlRemoveDelegate
            Me.Controls.Add(Me.oblanix)
            Me.oblanix.Hide()
            oblanix.getOblanixBalance()
            Return True
        End If
        Return False
    End Function
    Private Sub postSelect(sender As Object, e As System.EventArgs) Handles b41.Click, b40.Click, b39.Click, b38.Click, b37.Click, b33.Click, b32.Click, b31.Click, b35.Click, b36.Click, b34.Click, b30.Click, b29.Click, b28.Click, b27.Click, b26.Click, b25.Click, b24.Click, b23.Click, b22.Click, b21.Click, b20.Click, b19.Click, b18.Click, b17.Click, b16.Click, b15.Click, b14.Click, b13.Click, b12.Click, b11.Click, b10.Click, b9.Click, b8.Click, b7.Click, b6.Click, b5.Click, b4.Click, b3.Click, b2.Click, b1.Click

        ' Each post button's Tag holds its post number; Option Strict Off allows the implicit
        ' conversion, which throws on a non-numeric Tag.
        Dim s As Integer = DirectCast(sender, Control).Tag
        pickRunner(s)
    End Sub
    Private Sub pickRunner(ByVal i As Integer)
        Dim s As String = String.Empty
        If BetSet = True Then Exit Sub
        If Scratch(i) = False Then
            ' A runner is accepted if it is not scratched and its number is at most mrn; post 41
            ' skips the mrn check. For example, with mrn 8, post 9 is ignored.
            If (mrn >= i Or i = 41) Then
                s = PostCodec(i, "")
                txt += s
                LastKey = s
                ShowBetText()
            End If
        End If

    End Sub

End Class
