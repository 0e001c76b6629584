Option Compare Text

Imports System.Runtime.InteropServices
Imports Terminals.PDIScan32
Imports Terminals.PDIScan64

Partial Public Class TermA
    Inherits System.Windows.Forms.Form

#Region " SELECTION "
    ''' <summary>
    ''' Performance buttons: Tag 1 is the afternoon card (sig "A"), Tag 2 the evening card ("E").
    ''' </summary>
    Private Sub SelectSig(ByVal i As Integer)
        If i = 2 Then sig = "E" Else sig = "A"
        btnSig1BackColor(If(i = 1, SelectColor, Color.FromArgb(30, 30, 30)))
        btnSig2BackColor(If(i = 2, SelectColor, Color.FromArgb(30, 30, 30)))
        closeSoccer()
        ChangeUp()
        DoResetBet()
    End Sub

    ''' <summary>
    ''' Sport buttons by Tag; sp() maps 1 to 4 to G, T, H and J. The track buttons are rebuilt for
    ''' the sport and performance, in pots mode for T and H when it is on.
    ''' </summary>
    Private Sub SelectSport(ByVal i As Integer)
        If i < 1 Or i > 4 Then Exit Sub
        spt = sp(i).spt
        For n As Integer = 1 To 5
            bSpt(n).BackColor = If(n = i, SelectColor, Color.FromArgb(30, 30, 30))
        Next
        closeSoccer()
        ChangeUp()
        DoResetBet()
        selectPots()
    End Sub

    ''' <summary>
    ''' Track buttons by Tag: trkArray(n) holds the tdx shown on bTrk(n), the second set (19 to 36)
    ''' included. A soccer track opens the soccer control in the overlay area.
    ''' </summary>
    Private Sub SelectTrack(ByVal i As Integer)
        If trkArray Is Nothing OrElse i >= trkArray.Count Then Exit Sub
        If trkArray(i) = 0 Then Exit Sub
        closeSoccer()
        For n As Integer = 1 To 36
            bTrk(n).BackColor = Color.Black
        Next
        bTrk(i).BackColor = SelectColor
        tdx = trkArray(i)
        tid = di.tk(tdx).tid : trk = di.tk(tdx).trk : nat = di.tk(tdx).nat
        nrs = di.tk(tdx).nrs
        rac = 0 : rdx = 0 : rcx = 0 : pdx = 0
        GetWASPRaces(tdx)
        crc = di.tk(tdx).crc
        If crc = 99 Then crc = di.tk(tdx).rce
        labTrackText(trk & " (" & tid & ")")
        labCrcText(crc.ToString)
        DisplayRaces()
        If di.tk(tdx).spt = "J" Then
            soc = New ctlSoccer
            soccerMode = True
            Me.Controls.Add(soc)
            soc.BringToFront()
            soc.Location = bP11.Location
            AddHandler soc.selectRace, AddressOf selectRaceDelegate
            AddHandler soc.selectPost, AddressOf selectPostDelegate
            AddHandler soc.selectWith, AddressOf selectWithDelegate
            SelectRace(1)
            soc.displaySoccer()
        ElseIf crc > 0 Then
            SelectRace(di.tk(tdx).rc(crc).rac)
        Else
            DoResetBet()
        End If
        RaceStatus()
    End Sub

    ''' <summary>
    ''' Race buttons by Tag (the race number), and the soccer control's first race of a pool, whose
    ''' pool the soccer card then bets into.
    ''' </summary>
    Private Sub SelectRace(ByVal n As Integer)
        If tdx = 0 OrElse di.tk(tdx).rc Is Nothing Then Exit Sub
        Dim x As Integer = GetRdx(n)
        If x = 0 Then Exit Sub
        If rac > 0 And rac <= 25 Then bRace(rac).BackColor = Color.FromArgb(20, 20, 20)
        rac = n : rdx = x : rcx = x : crx = x
        LegList(1) = x
        rmx = 1 : tps = ""
        labRacText(rac.ToString)
        labPtmText(di.tk(tdx).rc(x).ptm)
        DisplayRaces()
        DisplayPools()
        ResetPoolButtons()
        DoResetBet()
        If soccerMode Then SelectPool(1)
        focusTxtTicket()
    End Sub

    ''' <summary>Takes the soccer control off the screen when another sport or track is chosen.</summary>
    Private Sub closeSoccer()
        If soc Is Nothing Then Exit Sub
        RemoveHandler soc.selectRace, AddressOf selectRaceDelegate
        RemoveHandler soc.selectPost, AddressOf selectPostDelegate
        RemoveHandler soc.selectWith, AddressOf selectWithDelegate
        Me.Controls.Remove(soc)
        soc.Dispose()
        soc = Nothing
        soccerMode = False
    End Sub
#End Region

#Region " REPORTS "
    ''' <summary>
    ''' Print buttons by Tag: 1 transactions, 2 bet view, 3 cash report, 4 voucher report, 5 cash
    ''' summary, each for a date range asked first; 6 the results of the selected track.
    ''' </summary>
    Private Sub SelectPrint(ByVal i As Integer)
        If i = 6 Then
            If tdx = 0 Then
                displayMessage("SELECT AFT/EVE, SPORT, TRACK FIRST.!", errorMessageDelaySeconds)
            Else
                pntReport.PrintResults()
            End If
            focusTxtTicket()
            Exit Sub
        End If
        If Qa.Answer("SELECT DATE RANGE", Qax.Presets.twoDatesOK, "Print Report", 600, 20, 408, 496) = False Then Exit Sub
        sdt = Qa.sDate
        edt = Qa.eDate
        Select Case i
            Case 1 : pntReport.PrintTransactions()
            Case 2 : pntReport.PrintBetView()
            Case 3 : pntReport.PrintCashReport()
            Case 4 : pntReport.PrintVoucherReport()
            Case 5 : pntReport.PrintCashReportSummary()
        End Select
        focusTxtTicket()
    End Sub

    ''' <summary>The race program (entries) of the selected track.</summary>
    Private Sub DoPrintProgram()
        If tdx = 0 Then
            displayMessage("SELECT AFT/EVE, SPORT, TRACK FIRST.!", errorMessageDelaySeconds)
        Else
            pntReport.PrintEntries()
        End If
        focusTxtTicket()
    End Sub

    ''' <summary>The statform is the document at the terminal record's pdf address, opened through www.</summary>
    Private Sub DoPrintStatform()
        If t.pdf = Nothing Then
            displayMessage("NO STATFORM AVAILABLE", errorMessageDelaySeconds)
        Else
            www.url = t.pdf
            www.Show()
            www.BringToFront()
        End If
        focusTxtTicket()
    End Sub

    Private Sub DoPrintCashRegister()
        pntTicket.PrintCashRegister()
        focusTxtTicket()
    End Sub
#End Region

#Region " SCANNER "
    Private Sub connectScanner64()
        Try
            If PdiScanWrap64.PdAllocateScanningHandle(scanning_handle, IntPtr.Zero) <> PDIScan64.pdiscan_errors.PDISCAN_ERR_NONE Then Throw New Exception("NO HANDLE")
            page_end_callback_object64 = AddressOf page_end_callback64
            page_eject_callback_object64 = AddressOf page_eject_callback64
            scanning_error_callback_object64 = AddressOf scanning_error_callback64
            page_process_callback_object64 = AddressOf page_processed_callback64
            PdiScanWrap64.PdInstallCallback(scanning_handle, PDIScan64.pd_callback_types.PD_CALLBACK_TYPE_PAGE_END, page_end_callback_object64, IntPtr.Zero)
            PdiScanWrap64.PdInstallCallback(scanning_handle, PDIScan64.pd_callback_types.PD_CALLBACK_TYPE_PAGE_EJECT, page_eject_callback_object64, IntPtr.Zero)
            PdiScanWrap64.PdInstallCallback(scanning_handle, PDIScan64.pd_callback_types.PD_CALLBACK_TYPE_SCANNING_ERROR, scanning_error_callback_object64, IntPtr.Zero)
            PdiScanWrap64.PdInstallCallback(scanning_handle, PDIScan64.pd_callback_types.PD_CALLBACK_TYPE_PROCESSED_DATA, page_process_callback_object64, IntPtr.Zero)
            Dim count As Integer = 0
            PdiScanWrap64.PdGetScannerListCount(scanning_handle, count)
            If count < 1 Then Throw New Exception("NO SCANNER FOUND")
            scanner_name = Marshal.AllocHGlobal(256)
            PdiScanWrap64.PdGetScannerListItem(scanning_handle, 0, scanner_name)
            scanner = Marshal.PtrToStringAnsi(scanner_name)
            If PdiScanWrap64.PdConnectToScanner(scanning_handle, scanner, 1) <> PDIScan64.pdiscan_errors.PDISCAN_ERR_NONE Then Throw New Exception(scanner)
            PdiScanWrap64.PdEnableFeeder(scanning_handle)
            PdiScanWrap64.PdScan(scanning_handle, 0)
            scanner_connected = True
        Catch ex As Exception
            displayMessage("SCANNER NOT CONNECTED " & ex.Message, 5)
        End Try
    End Sub

    Private Sub connectScanner32()
        Try
            If PdiScanWrap32.PdAllocateScanningHandle(scanning_handle, IntPtr.Zero) <> PDIScan32.pdiscan_errors.PDISCAN_ERR_NONE Then Throw New Exception("NO HANDLE")
            page_end_callback_object32 = AddressOf page_end_callback32
            page_eject_callback_object32 = AddressOf page_eject_callback32
            scanning_error_callback_object32 = AddressOf scanning_error_callback32
            page_process_callback_object32 = AddressOf page_processed_callback32
            PdiScanWrap32.PdInstallCallback(scanning_handle, PDIScan32.pd_callback_types.PD_CALLBACK_TYPE_PAGE_END, page_end_callback_object32, IntPtr.Zero)
            PdiScanWrap32.PdInstallCallback(scanning_handle, PDIScan32.pd_callback_types.PD_CALLBACK_TYPE_PAGE_EJECT, page_eject_callback_object32, IntPtr.Zero)
            PdiScanWrap32.PdInstallCallback(scanning_handle, PDIScan32.pd_callback_types.PD_CALLBACK_TYPE_SCANNING_ERROR, scanning_error_callback_object32, IntPtr.Zero)
            PdiScanWrap32.PdInstallCallback(scanning_handle, PDIScan32.pd_callback_types.PD_CALLBACK_TYPE_PROCESSED_DATA, page_process_callback_object32, IntPtr.Zero)
            Dim count As Integer = 0
            PdiScanWrap32.PdGetScannerListCount(scanning_handle, count)
            If count < 1 Then Throw New Exception("NO SCANNER FOUND")
            scanner_name = Marshal.AllocHGlobal(256)
            PdiScanWrap32.PdGetScannerListItem(scanning_handle, 0, scanner_name)
            scanner = Marshal.PtrToStringAnsi(scanner_name)
            If PdiScanWrap32.PdConnectToScanner(scanning_handle, scanner, 1) <> PDIScan32.pdiscan_errors.PDISCAN_ERR_NONE Then Throw New Exception(scanner)
            PdiScanWrap32.PdEnableFeeder(scanning_handle)
            PdiScanWrap32.PdScan(scanning_handle, 0)
            scanner_connected = True
        Catch ex As Exception
            displayMessage("SCANNER NOT CONNECTED " & ex.Message, 5)
        End Try
    End Sub

    Private Sub page_eject_callback64(ByVal PageNumber As Integer, ByRef EjectDirection As PDIScan64.pd_eject_directions, ByVal UserData As IntPtr)
        EjectDirection = PDIScan64.pd_eject_directions.PD_EJECT_DIRECTION_FRONT
    End Sub

    Private Sub scanning_error_callback64(ByVal ScanningError As PDIScan64.pdiscan_errors, ByVal ExtraInfo As String, ByVal UserData As IntPtr)
        displayMessage("SCANNER ERROR " & ScanningError.ToString & " " & ExtraInfo, 5)
    End Sub

    Private Sub scanning_error_callback32(ByVal ScanningError As PDIScan32.pdiscan_errors, ByVal ExtraInfo As String, ByVal UserData As IntPtr)
        displayMessage("SCANNER ERROR " & ScanningError.ToString & " " & ExtraInfo, 5)
    End Sub

    ''' <summary>
    ''' A slip record is a comma list of mark rows, "1" where a mark is read. Row 0 names the slip:
    ''' a mark at position 1 is the exacta slip, 2 the quadpot slip, 3 the scoop6 slip. An accepted
    ''' slip's bet is set and sent as a keyed bet is.
    ''' </summary>
    Private Sub buildSportsWager(ByVal a As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf buildSportsWager), a)
            Exit Sub
        End If
        Dim b() As String = a.Split(",")
        Dim ok As Boolean = False
        DoResetBet()
        dol = 0
        Select Case b(0).IndexOf("1")
            Case 1 : ok = toteExacta(b)
            Case 2 : ok = toteQuadpot(b)
            Case 3 : ok = toteScoop6(b)
            Case Else : displayMessage("SLIP NOT RECOGNISED,   BET INCOMPLETE", errorMessageDelaySeconds)
        End Select
        If Not ok Then Exit Sub
        tid = di.tk(tdx).tid : trk = di.tk(tdx).trk : nat = di.tk(tdx).nat
        btnSet_Click(Nothing, Nothing)
        If BetSet Then btnSend_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Every runner of leg n's race (rac) that is not scratched, into AllTxt(n).</summary>
    Private Sub buildAllText(ByVal n As Integer)
        Dim x As Integer = GetRdx(rac)
        Dim scr() As String = di.tk(tdx).rc(x).scr.Split(",")
        AllTxt(n) = ""
        For p As Integer = 1 To di.tk(tdx).rc(x).mxr
            If Array.IndexOf(scr, p.ToString) < 0 Then AllTxt(n) &= PostCodec(p, "")
        Next
    End Sub

    ''' <summary>
    ''' Adds the PostCodec codes of one column's runners to txt. A field column adds nothing here
    ''' (the caller adds "*"). A runner beyond the leg's runner count refuses the slip.
    ''' </summary>
    Private Function checkColumn(ByVal title As String, ByVal runners As ArrayList, ByVal leg As Integer, ByVal legIndex As Integer, ByVal field As Boolean) As Boolean
        If field Then Return True
        For Each r As Integer In runners
            If r > legRunnerCounts(legIndex) Then
                displayMessage(title & " RUNNER " & r.ToString & " NOT IN RACE,   BET INCOMPLETE", errorMessageDelaySeconds)
                Return False
            End If
            txt &= PostCodec(r, "")
        Next
        Return True
    End Function

    ''' <summary>
    ''' The runner counts of the legs of pool tps at track tdx, from the first race offering it,
    ''' which becomes legRace; the pool's legs entry lists the races of its later legs, as
    ''' SelectPool reads it.
    ''' </summary>
    Private Function getRunnerRaceCounts() As Integer()
        Dim counts(-1) As Integer
        nrs = di.tk(tdx).nrs
        For x As Integer = 1 To nrs
            Dim p As Integer = Array.IndexOf(di.tk(tdx).rc(x).pls.Split(","), tps)
            If p >= 0 Then
                Dim legs() As String = di.tk(tdx).rc(x).lgs.Split(";")(p).Split(",")
                ReDim counts(legs.Length)
                counts(0) = di.tk(tdx).rc(x).nrn
                For l As Integer = 0 To legs.Length - 1
                    counts(l + 1) = di.tk(tdx).rc(GetRdx(CInt(legs(l)))).nrn
                Next
                legRace = di.tk(tdx).rc(x).rac
                Exit For
            End If
        Next
        Return counts
    End Function
#End Region

End Class
