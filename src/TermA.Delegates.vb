' Marshals every update of this form's controls onto the UI thread and handles events raised by
' child controls, module events and the document scanner. Each pair works the same way: the outer
' method wraps its arguments in an Object array and hands a typed delegate to BeginInvoke, and the
' inner method then sets the control on the thread that owns the form. Load wires the module,
' keypad and ticket events to the handlers here, and FormClosing removes them and releases the
' scanner. Scanner callbacks decode the data they receive and pass it through the same posting
' wrappers. Option Compare Text makes string comparisons with = and <> case-insensitive, such as
' the "NULL", "ATR" and "PLE" checks.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Imports Terminals.PDIScan64
Imports Terminals.PDIScan32

Partial Public Class TermA
    Inherits Form

#Region " SUPER GREYHOUNDS DELEGATES "
    ''' <summary>
    ''' BeginInvoke returns at once without waiting, so the label changes only when the UI thread
    ''' processes the queued message. The array's elements must match the callback's parameters in
    ''' count, order and type, or the call fails when the message runs.
    ''' </summary>
    Private Sub lab1Text(ByVal a As String)
        Dim d As New lab1Callback(AddressOf labText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread only because lab1Text posts it there. Calling it from a worker thread
    ''' skips that marshaling.
    ''' </summary>
    Private Sub labText(ByVal a As String)
        lab1.Text = a
    End Sub

    ' DELEGATE FUNCTION USED TO SET THE BETTING MODE FOR VENUE AND COMMUNITY
    Private Sub btnSig1BackColor(ByVal c As Color)
        Dim d As New btnSig1BackColorCallback(AddressOf sig1BackColor)
        Dim a As Object() = New Object() {c}
        Me.BeginInvoke(d, a)
    End Sub

    Private Sub sig1BackColor(ByVal c As Color)
        btnSig1.BackColor = c
    End Sub

    Private Sub btnSig2BackColor(ByVal c As Color)
        Dim d As New btnSig2BackColorCallback(AddressOf sig2BackColor)
        Dim a As Object() = New Object() {c}
        Me.BeginInvoke(d, a)
    End Sub

    Private Sub sig2BackColor(ByVal c As Color)
        btnSig2.BackColor = c
    End Sub

    Private Sub labBetTextForeColor(ByVal c As Color)
        Dim d As New labBetTextForeColorCallback(AddressOf betTextColor)
        Dim a As Object() = New Object() {c}
        Me.BeginInvoke(d, a)
    End Sub

    Private Sub betTextColor(ByVal c As Color)
        labBetText.ForeColor = c
    End Sub

    'DELEGATE FUNCTION USED TO SET THE PTM AUDIO LABEL FOR VENUE AND COMMUNITY
    Private Sub labPtmText(ByVal a As String)
        Dim d As New labPtmCallback(AddressOf ptmText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub ptmText(ByVal a As String)
        labPtm.Text = a
    End Sub

    'DELEGATE FUNCTION USED TO SET THE MTP LABEL FOR VENUE AND COMMUNITY
    Private Sub labMtpText(ByVal a As String)
        Dim d As New labMtpCallback(AddressOf mtpText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub mtpText(ByVal a As String)
        labMTP.Text = a
    End Sub

    'DELEGATE FUNCTION USED TO SET THE CRC LABEL FOR VENUE AND COMMUNITY
    Private Sub labCrcText(ByVal a As String)
        Dim d As New labCrcCallback(AddressOf crcText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub crcText(ByVal a As String)
        labCrc.Text = a
    End Sub

    'DELEGATE FUNCTION USED TO SET THE RAC LABEL FOR VENUE AND COMMUNITY
    Private Sub labRacText(ByVal a As String)
        Dim d As New labRacCallback(AddressOf racText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub racText(ByVal a As String)
        labRac.Text = a
    End Sub
#End Region

#Region " POTS "
    'DELEGATE FUNCTION TO SET POTS MODE LABEL
    Private Sub setPotsMode(ByVal b As Boolean)
        Dim d As New labPotsModeCallback(AddressOf setPots)
        Dim c As Object() = New Object() {b}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' Besides the colours, it stores the flag in potsMode, which addTrackDelegate reads. Because
    ''' it runs through BeginInvoke, code that reads potsMode right after calling setPotsMode still
    ''' sees the old value.
    ''' </summary>
    Private Sub setPots(ByVal b As Boolean)
        If b Then
            btnPotsMode.BackColor = SelectColor
        Else
            btnPotsMode.BackColor = Color.FromArgb(30, 30, 30)
        End If
        labPots.Visible = b
        potsMode = b
    End Sub

    'DELEGATE TO DISPLAY POTS DETAILS
    Private Sub labPotsText(ByVal b As Boolean, ByVal a As String)
        Dim d As New labPotsTextCallback(AddressOf txtPots)
        Dim c As Object() = New Object() {b, a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' Appends or replaces the pots label text. Example: if the label shows "R1 " and the call is
    ''' (True, "PTM 5"), it becomes "R1 PTM 5". With False it becomes just "PTM 5".
    ''' </summary>
    Private Sub txtPots(ByVal b As Boolean, ByVal a As String)
        If b = True Then ' UPDATE = FALSE FOR RESULT UPDGRADE = TRUE FOR PTM UPDATE
            labPots.Text += a
        Else
            labPots.Text = a
        End If
    End Sub
#End Region

#Region " TERMTICKET DELEGATES "
    'DELEGATE TO DISPLAY THE CURRENT TRACK AND RACE NUMBER
    Private Sub labTrackText(ByVal a As String)
        Dim d As New labTrackCallback(AddressOf trackText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub trackText(ByVal a As String)
        labTrack.Text = a
    End Sub

    'DELEGATE TO DISPLAY CUSTOMER BET DETAILS
    Private Sub showBetString(ByVal a As String)
        Dim d As New showBetStringCallback(AddressOf showBet)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' Text longer than 65 characters widens the label. expandBetLabel posts another message, so
    ''' the widening happens after this text is set. Shorter text does not shrink the label here;
    ''' only expandBet(False) restores the width.
    ''' </summary>
    Private Sub showBet(ByVal a As String)
        If a.Length > 65 Then expandBetLabel(True)
        labBetText.Text = a
    End Sub

    Private Sub focusTxtTicket()
        ' The callback takes no arguments, so no argument array is built.
        Me.BeginInvoke(New focusTxtTicketCallback(AddressOf focusTicket))
    End Sub

    Private Sub focusTicket()
        Me.txtTicket.Focus()
    End Sub

    'DELEGATE TO DISPLAY THE MINIMUM BET AMOUNT FOR KOR AND ATG PLUS WEAGERS
    Private Sub displayMinAmt(ByVal a As String)
        Dim d As New displayMinAmtCallback(AddressOf showMin)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' Sets the label directly and sounds a cue. labMinBetTxt sets the same label without the
    ''' sound.
    ''' </summary>
    Private Sub showMin(ByVal a As String)
        labMinBet.Text = a
        PlaySimpleSound()
    End Sub

    'DELEGATE TO DISPLAY THE MINIMUM UNIT AMOUNT FOR KOR AND ATG PLUS WEAGERS
    Private Sub displayMinUnit(ByVal a As String)
        Dim d As New displayMinUnitCallback(AddressOf showUnit)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' labMinUnitTxt posts a further message, so the unit label changes after this method has
    ''' returned and the sound has been started.
    ''' </summary>
    Private Sub showUnit(ByVal a As String)
        labMinUnitTxt(a)
        PlaySimpleSound()
    End Sub

    'DELEGATE FOR CLEARING THE DISPLAY MESSAGE
    Private Sub clearMessage()
        Me.BeginInvoke(New clearMessageCallback(AddressOf showClearMessage))
    End Sub

    ''' <summary>
    ''' Closes and disposes the current timed message. showMessage calls it first, so only one
    ''' timedMsg is open at a time.
    ''' </summary>
    Private Sub showClearMessage()
        msg.Close()
        msg.Dispose()
    End Sub

    'DELEGATE TO DISPLAY TRANSACTION MESSAGES
    Public Sub displayMessage(ByVal a As String, ByVal n As Integer)
        Dim d As New displayMessageCallback(AddressOf showMessage)
        Dim c As Object() = New Object() {a, n}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' The old box is replaced, not reused. Location and width are set after Show, at 10,85 and 25
    ''' pixels narrower than the form, the same margin expandBet uses.
    ''' </summary>
    Private Sub showMessage(ByVal a As String, ByVal n As Integer)
        showClearMessage()
        msg = New timedMsg
        msg.Message = a
        msg.Duration = n
        msg.Show()
        msg.Location = New Point(10, 85)
        msg.Width = Me.Width - 25
        PlaySimpleSound()
    End Sub
#End Region

#Region " MAIN FORM DELEGATES "
    'DELEGATES TO SET MAIN FORM DISPLAYS BET DETAILS
    Private Sub labLegsText(ByVal a As String)
        Dim d As New labLegsCallback(AddressOf showLabLegsText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub


    Private Sub showLabLegsText(ByVal a As String)
        labLegs.Text = a
    End Sub


    Private Sub labBetTxt(ByVal a As String)
        Dim d As New labBetTextCallback(AddressOf showLabBetText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub showLabBetText(ByVal a As String)
        labBetText.Text = a
    End Sub


    Private Sub labMinUnitTxt(ByVal a As String)
        Dim d As New labMinUnitCallback(AddressOf showMinUnit)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub


    Private Sub showMinUnit(ByVal a As String)
        labMinUnit.Text = a
    End Sub


    Private Sub labMinBetTxt(ByVal a As String)
        Dim d As New labMinBetCallback(AddressOf showMinBet)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub showMinBet(ByVal a As String)
        labMinBet.Text = a
    End Sub


    Private Sub labRaceText(ByVal a As String)
        Dim d As New labRaceCallback(AddressOf showLabRaceText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub showLabRaceText(ByVal a As String)
        LabRace.Text = a
    End Sub
#End Region

#Region " TEST "
    'TEST DELEGATES
    Private Sub displayText(ByVal a As String)
        Dim d As New displayTextCallback(AddressOf showText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' Comparing a string to Nothing is also true for an empty string, so both Nothing and "" clear
    ''' the list. Any other text is added as a new item.
    ''' </summary>
    Private Sub showText(ByVal a As String)
        If a = Nothing Then
            lstMarkReader.Items.Clear()
        Else
            lstMarkReader.Items.Add(a)
        End If
    End Sub
#End Region

#Region " BUTTON EXPANSION "

    Private Sub expandBetLabel(ByVal b As Boolean)
        Dim d As New expandBetCallback(AddressOf expandBet)
        Dim c As Object() = New Object() {b}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' True stretches the label from x = 4 to 25 pixels short of the form's width; for a 1024-pixel
    ''' form the width becomes 999. False restores the left and width saved in TermA_Load, so it is
    ''' only meaningful after Load has run.
    ''' </summary>
    Private Sub expandBet(ByVal b As Boolean)
        If b Then
            labBetText.Left = 4
            labBetText.Width = (Me.Width - 25)
        Else
            labBetText.Left = betText
            labBetText.Width = betWidth
        End If
    End Sub
#End Region

#Region " MAIN FORM CONTROL ENABLING "
    'DELEGATES TO SET MAIN FORM CONTROL AVAILABILITY
    Private Sub backupBet(ByVal b As Boolean)
        Dim d As New backupBetVisibleCallback(AddressOf backupBetVisible)
        Dim c As Object() = New Object() {b}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub backupBetVisible(ByVal b As Boolean)
        btnBackupBet.Enabled = b
    End Sub

    Private Sub btnSetBet(ByVal b As Boolean)
        Dim d As New btnSetCallback(AddressOf setBtnBet)
        Dim c As Object() = New Object() {b}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' An enabled button takes the selection colour. A disabled one becomes a dark grey with alpha
    ''' 100, which is partly transparent. sendBtnBet applies the same rule to btnSend.
    ''' </summary>
    Private Sub setBtnBet(ByVal b As Boolean)
        btnSet.Enabled = b
        If b Then
            btnSet.BackColor = SelectColor
        Else
            btnSet.BackColor = Color.FromArgb(100, 40, 40, 40)
        End If
    End Sub

    Private Sub txtTicketText(ByVal a As String)
        Dim d As New txtTicketCallback(AddressOf ticketText)
        Dim c As Object() = New Object() {a}
        Me.BeginInvoke(d, c)
    End Sub

    ''' <summary>
    ''' The scanner callbacks pass Nothing here when the scanned field reads "NULL", which empties
    ''' the ticket box.
    ''' </summary>
    Private Sub ticketText(ByVal a As String)
        txtTicket.Text = a
    End Sub

    Private Sub btnSendBet(ByVal b As Boolean)
        Dim d As New btnSendCallback(AddressOf sendBtnBet)
        Dim c As Object() = New Object() {b}
        Me.BeginInvoke(d, c)
    End Sub

    Private Sub sendBtnBet(ByVal b As Boolean)
        btnSend.Enabled = b
        If b Then
            btnSend.BackColor = SelectColor
        Else
            btnSend.BackColor = Color.FromArgb(100, 40, 40, 40)
        End If
    End Sub
#End Region

#Region " RESULTS DELEGATE "
    ''' <summary>
    ''' Removes the ticket control and unsubscribes in one step, so each subscription handles the
    ''' event once. If the control is shown again, the handler must be attached again first. Any
    ''' exception is only reported.
    ''' </summary>
    Private Sub transactionControlRemoveDelegate()
        Try
            Me.Controls.Remove(tkt)
            RemoveHandler tkt.transactionControlRemove, AddressOf Me.transactionControlRemoveDelegate
        Catch ex As Exception
            Call displayMessage("TRANSACTIONS, REMOVE CONTROL DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
#End Region

#Region " ATG DELEGATES "
    Private Sub atgControlRemoveDelegate()
        Try
            Me.Controls.Remove(oblanix)
            RemoveHandler oblanix.atgControlRemove, AddressOf Me.atgControlRemoveDelegate
        Catch ex As Exception
            Call displayMessage("ATG REMOVE CONTROL DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' "N" formats with group separators and two decimals in the current culture; 1234.5 shows as
    ''' "1,234.50" under an en-US culture. The handler then unsubscribes itself, so only the first
    ''' balance after subscribing reaches the label.
    ''' </summary>
    Private Sub atgBalanceDelegate(ByVal n As Double)
        Try
            labBalanceATG.Text = n.ToString("N")
            RemoveHandler oblanix.atgBalance, AddressOf Me.atgBalanceDelegate
        Catch ex As Exception
            Call displayMessage("ATG BALANCE DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
#End Region

    'DELEGATES FOR CHECKER CONTROL
#Region " CTLCHECKER DELEGATES "
    Private Sub selectRaceDelegate(ByVal n As Int32)
        Try
            Call SelectRace(n)
        Catch ex As Exception
            Call displayMessage("SELECT RACE DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    Private Sub selectPostDelegate(ByVal n As Int32)
        Try
            Call pickRunner(n)
        Catch ex As Exception
            Call displayMessage("SELECT POST DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' LastKey is cleared before callWith runs, so callWith never sees a key left over from earlier
    ''' input.
    ''' </summary>
    Private Sub selectWithDelegate(ByVal n As Int32)
        Try
            LastKey = ""
            Call callWith(n)
        Catch ex As Exception
            Call displayMessage("SELECT WITH DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the result button to the idle grey before disposing the result control.
    ''' </summary>
    Private Sub resultCloseDelegate()
        Try
            btnResult.BackColor = Color.FromArgb(30, 30, 30)
            rst.Dispose()
        Catch ex As Exception
            Call displayMessage("RESULT CLOSE DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
#End Region

    'DELEGATE FOR RECEIVING THE AMONT SELECTED FOR THE CURRENT BET
#Region " KEYPAD DELEGATE "
    ''' <summary>
    ''' Amounts are ignored once BetSet is true. CDbl parses with the current culture, so "2.50"
    ''' becomes 2.5. Text it cannot parse throws, is caught and reported, and dol keeps its previous
    ''' value.
    ''' </summary>
    Private Sub amountDelegate(ByVal a As String)
        Try
            If BetSet Then Exit Sub
            dol = CDbl(a)
            ShowBetText()
        Catch ex As Exception
            Call displayMessage("KEYPAD DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
#End Region

#Region " MODMAIN DELEGATES "
    ''' <summary>
    ''' Ignored while firstCycle is true. True creates an update panel that covers the whole form.
    ''' False uses the panel from an earlier True call: it sets the final text, lets it paint with
    ''' DoEvents, blocks the UI thread for five seconds, then restarts the application. If any step
    ''' throws, an error is posted and the application exits.
    ''' </summary>
    Private Sub initDelegate(ByVal b As Boolean, ByVal a As String)
        Try
            If firstCycle = True Then
                Exit Sub
            Else
                If b = True Then
                    systemUpdatePanel = New updatePanel
                    Me.Controls.Add(systemUpdatePanel)
                    systemUpdatePanel.msg.Text = a
                    systemUpdatePanel.Size = Me.Size
                    systemUpdatePanel.BringToFront()
                Else
                    systemUpdatePanel.msg.Text = a
                    Application.DoEvents()
                    Threading.Thread.Sleep(5000)
                    Me.Controls.Remove(systemUpdatePanel)
                    Application.Restart()
                End If
            End If
        Catch ex As Exception
            Call displayMessage("RE-INITIALIZATION DELEGATE ERROR", errorMessageDelaySeconds)
            Application.Exit()
        End Try
    End Sub

    Private Sub doneDelegate(ByVal n As Integer)
        Dim a As Integer
        Try
            ' IndexOf gives -1 for an unknown track, and reserved slot 0 is skipped, so both cases
            ' do nothing. Slot a is shown on bTrk(a), in either button set.
            a = trkArray.IndexOf(n)
            If a > 0 Then bTrk(a).ForeColor = Color.Brown
        Catch ex As Exception
            Call displayMessage("TRACK DONE DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same slot lookup as doneDelegate but greys the track button instead of colouring it
    ''' brown.
    ''' </summary>
    Private Sub zeroDelegate(ByVal n As Integer)
        Dim a As Integer
        Try
            a = trkArray.IndexOf(n)
            If a > 0 Then bTrk(a).ForeColor = Color.FromArgb(140, 140, 140)
        Catch ex As Exception
            Call displayMessage("RACE 0 DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' Ignored while firstCycle is true. Every call lists "n  name" in the pool totals list, n = 0
    ''' included. For n &gt; 0 the track takes the first free slot (value 0) at index 1 or above. A
    ''' POTS track is placed only while potsMode is on; any other track is always placed.
    ''' </summary>
    Public Sub addTrackDelegate(ByVal n As Integer)
        Dim done As Boolean
        Dim tInd As Integer

        If firstCycle Then Exit Sub
        Try
            done = False
            ' Turns btnA green once trkArray holds more than 19 entries, otherwise dark grey.
            If trkArray.Count > 19 Then btnA.ForeColor = Color.SeaGreen Else btnA.ForeColor = Color.FromArgb(60, 60, 60)
            lstPoolTotals.Items.Add(n.ToString & "  " & di.tk(n).trk)
            If n > 0 Then
                ' If no slot holds 0, IndexOf returns -1 and the assignment below throws. The
                ' exception is caught and reported as an add-track error.
                tInd = trkArray.IndexOf(0, 1)
                ' String.IndexOf is case-sensitive whatever Option Compare Text says, so only an
                ' upper-case "POTS" in the name marks a pots track.
                If di.tk(n).trk.IndexOf("POTS") >= 0 Then
                    If potsMode Then done = True
                Else
                    done = True
                End If
                If done Then
                    trkArray(tInd) = di.tk(n).tdx
                    ' Slots 19 and above store the track index but get no button.
                    If tInd < 19 Then
                        If di.tk(n).trk.IndexOf("POTS") >= 0 Then
                            bTrk(tInd).ForeColor = System.Drawing.Color.Orange
                        Else
                            bTrk(tInd).ForeColor = System.Drawing.Color.Purple
                        End If
                        bTrk(tInd).Text = di.tk(n).trk.ToUpper
                        ' DoEvents repaints the button at once, so each track appears as it is
                        ' added.
                        Application.DoEvents()
                    End If
                End If
            End If
        Catch ex As Exception
            Call displayMessage("ADD TRACK DELEGATE ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
#End Region

#Region " MAIN FORM EVENTS  "
    Private Sub TermA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler pntTicket.displayMessage, AddressOf displayMessage
        ' Cross-thread access checks are switched off for every control in the process, not just
        ' this form.
        Control.CheckForIllegalCrossThreadCalls = False

        Dim ver As String
        Dim sport As String
        Dim d As System.Deployment.Application.ApplicationDeployment

        Me.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoSize = False
        ' Fills the primary screen's width and leaves 35 pixels of its height uncovered, with the
        ' form at the top-left corner.
        Me.Size = New System.Drawing.Size(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 35)
        Me.Location = New Point(0, 0)

        Softgroup.NetResize.License.LicenseName = "YOUR-NETRESIZE-LICENSE-NAME"
        Softgroup.NetResize.License.LicenseUser = "YOUR-NETRESIZE-LICENSE-USER"
        Softgroup.NetResize.License.LicenseKey = "YOUR-NETRESIZE-LICENSE-KEY"

        ' Sets your licensing information
        Neodynamic.SDK.Barcode.BarcodeProfessional.LicenseOwner = "YOUR-BARCODE-LICENSE-OWNER"
        Neodynamic.SDK.Barcode.BarcodeProfessional.LicenseKey = "YOUR-BARCODE-LICENSE-KEY"

        NetResize1.MinimumSize = New Drawing.Size(788, 528)

        ' GET THE SIZE AND LOCATION OF BET TEXT IN CASE
        ' IT EXTENDS BEYOND THE WIDTH AVAILABLE TO SCREEN
        betText = labBetText.Left
        betWidth = labBetText.Width

        ver = String.Empty

        ' A network-deployed build shows its four-part deployment version. Otherwise a fixed label
        ' is used, and that same text is sent in the version report below.
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            d = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
            ver = String.Format("{0}.{1}.{2}.{3}", d.CurrentVersion.Major, d.CurrentVersion.Minor, d.CurrentVersion.Build, d.CurrentVersion.Revision)
        Else
            ver = " DEVELOMPMENT"
        End If

        sport = String.Empty

        ' Community "PLE" is shown in the title as "PGG"; any other value of cmy is shown as it
        ' is.
        If t.cmy = "PLE" Then
            sport = "PGG"
        Else
            sport = cmy
        End If

        If clickOncePath.Length > 0 Then
            Me.Text = "TERMINALS WASP Version " & ver & " /Community " & sport & " /Deployed " & clickOncePath & " /Venue " & t.ven
        Else
            Me.Text = "TERMINALS WASP Version " & ver & " /Community " & sport & " /Venue " & t.ven
        End If

        ' A failed version report is ignored, so loading goes on even when the web service cannot
        ' be reached.
        Try
            wsd.TerminalUpdateVersion(t.lid.ToString, ver)
        Catch

        End Try

        ' "ATR" relabels the field and scratch controls and disables vouchers. Otherwise vouchers
        ' are enabled for terminal type "A" or community "SEW", and only "SEW" renames the button.
        ' If both hold, the type "A" branch wins and the text stays the same.
        If cmy = "ATR" Then
            T3.Image = My.Resources.anyother
            T2.Text = "FIELD"
            btnScratch.Text = "NON RUNNERS"
            btnVoucher.Enabled = False
        Else
            btnScratch.Text = "SCRATCHES"
            If t.typ = "A" Then
                btnVoucher.Enabled = True
            ElseIf cmy = "SEW" Then
                btnVoucher.Enabled = True
                btnVoucher.Text = "BATCH BETTING"
            End If
        End If

        ' initialize the bet pool and bet denomination buttons
        For i As Integer = 1 To 20
            bPool(i).ForeColor = Color.White
            bPool(i).BackColor = Color.Black
            bPool(i).Text = String.Empty
        Next

        Call deleteCashFile()

        ' Values below 1 show as cents, so 0.5 becomes ".50"; zero or negative values leave the
        ' button unchanged. Values above 999 use an 8-point font, so 1000 fits as "1000". Any
        ' other value shows as a whole number in 10-point, so 20 becomes "20".
        For i As Integer = 1 To 12
            If t.uv(i) < 1 Then
                If t.uv(i) > 0 Then bDol(i).Text = t.uv(i).ToString(".00")
            ElseIf t.uv(i) > 999 Then
                bDol(i).Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                bDol(i).Text = t.uv(i).ToString("0")
            Else
                bDol(i).Font = New System.Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Bold)
                bDol(i).Text = t.uv(i).ToString("0")
            End If
        Next

        Call DisplayCash()
        Call DisplayRaces()
        labBalanceATG.Visible = False

        Call getToolTips()

        ' Ticks every 2000 ms, two seconds.
        GDtimerA.Interval = 2000
        GDtimerA.Start()

        Call showLoading()

        ' The queue control starts hidden at 541×570 in bP11's place, ready to be shown over the
        ' pool buttons.
        que = New ctlQueue
        Me.Controls.Add(que)
        que.Hide()
        que.Size = New System.Drawing.Size(541, 570)
        que.Location = bP11.Location

        keyPad = New BetPad
        ' These subscriptions pair with the RemoveHandler calls in TermA_FormClosing. A handler
        ' added here without a matching removal there stays attached after the form closes.
        AddHandler keyPad.amount, AddressOf amountDelegate
        AddHandler raceDone, AddressOf doneDelegate
        AddHandler raceZero, AddressOf zeroDelegate
        AddHandler addTrack, AddressOf addTrackDelegate
        AddHandler systemInit, AddressOf initDelegate

        ' Focus is posted, so txtTicket gets it after Load finishes and the form is shown.
        Call focusTxtTicket()

        ' MODIFICATION ADDED TO DISABLE SCANNER CONNECTION ON X64 SYSTEMS
        If IntPtr.Size = 8 Then
            ' IntPtr.Size is 8 only in a 64-bit process, which must use the 64-bit scanner
            ' wrapper. The same test selects the wrapper when disconnecting in FormClosing.
            connectScanner64()
        Else
            connectScanner32()
        End If

    End Sub

    Private Sub TermA_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Ctrl with right-click toggles displayMinimums; right-click alone shows or hides the pool
        ' totals list. ModifierKeys must equal Control exactly, so Ctrl+Shift counts as a plain
        ' right-click.
        If e.Button = MouseButtons.Right Then
            If Control.ModifierKeys = Keys.Control Then
                displayMinimums = Not displayMinimums
            Else
                lstPoolTotals.Visible = Not lstPoolTotals.Visible
            End If
        End If
    End Sub

    Private Sub TermA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not oblanix Is Nothing Then RemoveHandler oblanix.atgBalance, AddressOf Me.atgBalanceDelegate
        If Not keyPad Is Nothing Then RemoveHandler keyPad.amount, AddressOf amountDelegate
        RemoveHandler raceDone, AddressOf doneDelegate
        RemoveHandler raceZero, AddressOf zeroDelegate
        RemoveHandler addTrack, AddressOf addTrackDelegate
        RemoveHandler systemInit, AddressOf initDelegate
        ' Disconnects before freeing the scanning handle, through the wrapper that matches the
        ' process bitness used to connect.
        If scanner_connected Then
            If IntPtr.Size = 8 Then
                PdiScanWrap64.PdDisconnectFromScanner(scanning_handle)
                PdiScanWrap64.PdDeallocateScanningHandle(scanning_handle)
            Else
                PdiScanWrap32.PdDisconnectFromScanner(scanning_handle)
                PdiScanWrap32.PdDeallocateScanningHandle(scanning_handle)
            End If
        End If
    End Sub

#End Region

#Region " SCANNER CALLBACKS "
    ''' <summary>
    ''' Neither page-end callback does anything; AbortRequested is left unchanged.
    ''' </summary>
    Public Sub page_end_callback32(ByVal PageNumber As Integer, ByVal FrontSideDIB As IntPtr, ByVal BackSideDIB As IntPtr, ByRef AbortRequested As Integer, ByVal UserData As IntPtr)
    End Sub

    Public Sub page_end_callback64(ByVal PageNumber As Integer, ByVal FrontSideDIB As IntPtr, ByVal BackSideDIB As IntPtr, ByRef AbortRequested As Integer, ByVal UserData As IntPtr)
    End Sub

    ''' <summary>
    ''' Type 2 with buffer 1 is read as ANSI text of DataSize bytes, quotes stripped, and sent to
    ''' the ticket box, where "NULL" in any case clears it. Type 1 drops the first two
    ''' comma-separated fields before building a sports wager: "A,B,C,D" becomes "C,D". Text with no
    ''' comma passes through whole, because IndexOf gives -1 and Substring(0) keeps everything.
    ''' </summary>
    Private Sub page_processed_callback32(ByVal PageNumber As Integer, ByVal ePage As Integer, ByVal eType As Integer, ByVal CurrentElement As Integer, ByVal MaxElements As Integer, ByVal DataSize As Integer, ByVal Data As IntPtr, ByVal eBuf As Integer, ByVal UserData As IntPtr)
        Dim a As String
        Dim b As String
        Try
            If eType = 2 Then
                If eBuf = 1 Then
                    a = Marshal.PtrToStringAnsi(Data, DataSize).ToString.Replace("""", "")
                    If a <> "NULL" Then
                        txtTicketText(a)
                    Else
                        txtTicketText(Nothing)
                    End If
                End If
            ElseIf eType = 1 Then
                If eBuf = 1 Then
                    b = Marshal.PtrToStringAnsi(Data, DataSize)
                    b = b.Substring(b.IndexOf(",") + 1)
                    b = b.Substring(b.IndexOf(",") + 1)
                    buildSportsWager(b)
                End If
            End If
        Catch ex As Exception
            displayMessage("SCANNER ERROR " & ex.Message, 5)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same decoding as page_processed_callback32, for the 64-bit wrapper.
    ''' </summary>
    Private Sub page_processed_callback64(ByVal PageNumber As Integer, ByVal ePage As Integer, ByVal eType As Integer, ByVal CurrentElement As Integer, ByVal MaxElements As Integer, ByVal DataSize As Integer, ByVal Data As IntPtr, ByVal eBuf As Integer, ByVal UserData As IntPtr)
        Dim a As String
        Dim b As String
        Try
            If eType = 2 Then
                If eBuf = 1 Then
                    a = Marshal.PtrToStringAnsi(Data, DataSize).ToString.Replace("""", "")
                    If a <> "NULL" Then
                        txtTicketText(a)
                    Else
                        txtTicketText(Nothing)
                    End If
                End If
            ElseIf eType = 1 Then
                If eBuf = 1 Then
                    b = Marshal.PtrToStringAnsi(Data, DataSize)
                    b = b.Substring(b.IndexOf(",") + 1)
                    b = b.Substring(b.IndexOf(",") + 1)
                    buildSportsWager(b)
                End If
            End If
        Catch ex As Exception
            displayMessage("SCANNER ERROR " & ex.Message, 5)
        End Try
    End Sub

    ''' <summary>
    ''' Every page is ejected out of the front of the scanner.
    ''' </summary>
    Private Sub page_eject_callback32(ByVal PageNumber As Integer, ByRef EjectDirection As PDIScan32.pd_eject_directions, ByVal UserData As IntPtr)
        Try
            EjectDirection = PDIScan32.pd_eject_directions.PD_EJECT_DIRECTION_FRONT
        Catch ex As Exception
            displayMessage("SCANNER ERROR " & ex.Message, 5)
        End Try
    End Sub
#End Region

End Class
