' A touch-screen cash drawer panel: the digit keys build either a hidden PIN or an amount in
' cashPin, shown in labCash, and Enter compares the PIN with CashDrawerPin to unlock the shift
' buttons. Starting a shift, depositing, withdrawing and ending a shift read the amount from
' labCash, change the shared modMain.CashCurr and CashOpen totals, log the movement, print a
' register summary and raise displayCash. The register is cash\cashRegister.txt under AppPath,
' holding comma-separated lines. A reset archives it under a name built from t.ven and its first
' line, then either leaves it deleted or rewrites it with the new float. Option Compare Text makes
' string comparisons here, including the PIN check and the "R" type test, case-insensitive.
Option Compare Text
Imports System.IO
Imports System.Threading

Public Class ctlCash
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Carries no data; it is raised after each change to the shared totals so a listener can
    ''' redraw them.
    ''' </summary>
    Public Event displayCash()
    ''' <summary>
    ''' Raised only by resetCashDrawer when a shift starts, with "Reset" and the float rounded by
    ''' CInt (50.75 gives 51). Deposits and withdrawals call TermA.CashRegisterAdd directly instead.
    ''' </summary>
    Public Event cashRegisterAdd(ByVal a As String, ByVal n As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer)
    Dim pntTicket As New PrintTicket
    ''' <summary>
    ''' While True, digits are collected as a PIN and echoed as asterisks. Load sets it, and a
    ''' correct PIN clears it.
    ''' </summary>
    Public pinMode As Boolean = False
    Private pinOK As Boolean = False
    ''' <summary>
    ''' Holds the typed digits, whether PIN or amount. Each operation clears it so the next entry
    ''' starts empty.
    ''' </summary>
    Public cashPin As String = ""

    Private Sub btnResetCashDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetCashDrawer.Click
        ' Empty text and leftover prompts such as "Enter Float" both fail IsNumeric, so nothing is
        ' reset until a number is typed.
        If IsNumeric(labCash.Text) = False Then
            labCash.Text = "Enter Float"
            Exit Sub
        End If
        ' A positive running total means a shift is under way, so resetting mid-shift needs
        ' confirmation.
        If CashCurr > 0 Then
            If MessageBox.Show("Shift in progress, Do you want to reset Cash Drawer.?  ", "CASH DRAWER", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                Exit Sub
            End If
        End If
        If labCash.Text = "" Then labCash.Text = "0"
        Dim n As Double = Convert.ToDouble(labCash.Text)
        ' False keeps the shift running: the old register is archived and rewritten with this
        ' float.
        resetCashDrawer(n, False)
    End Sub

    Private Sub ctlCash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Stale archives are removed before the panel is used.
        deleteOlderCashDrawerFiles()
        ' Every action button stays hidden behind the PIN until Enter accepts it.
        pinMode = True
        btnEnter.Visible = True
        btnDeposit.Visible = False
        btnWithdraw.Visible = False
        btnEndShift.Visible = False
        btnStartShift.Visible = False
        btnResetCashDrawer.Visible = False
        btnPrintShiftRegister.Visible = False
    End Sub
    Private Sub deleteOlderCashDrawerFiles()
        ' An IOException is ignored, so a locked file or missing folder does not stop loading.
        ' Other exception types still propagate.
        Try
            Dim dir As New DirectoryInfo("C:\Terminal\cash")
            For Each File As FileInfo In dir.GetFiles
                If File.Name.StartsWith(t.ven) Then
                    Dim Span As TimeSpan = Now - File.CreationTime
                    ' Days counts whole days, so a file must be at least eight days old: 7 days 23
                    ' hours gives 7 and is kept.
                    If Span.Days > 7 Then
                        File.Delete()
                    End If
                End If
            Next
        Catch ex As IOException
        End Try
    End Sub

    Private Sub startShift()
        If IsNumeric(labCash.Text) = False Then
            labCash.Text = "Enter Amount"
            Exit Sub
        End If
        ' With cash already counted, the shift resumes without touching the register. Otherwise
        ' the typed amount becomes the new float through a new-shift reset.
        If CashCurr > 0 Then
            btnStartShift.Visible = False
            btnEndShift.Visible = True
            btnDeposit.Visible = True
            btnWithdraw.Visible = True
        Else
            btnStartShift.Visible = False
            btnEndShift.Visible = True
            btnDeposit.Visible = True
            btnWithdraw.Visible = True
            If labCash.Text = "" Then labCash.Text = "0"
            Dim n As Double = Convert.ToDouble(labCash.Text)
            resetCashDrawer(n, True)
        End If
        btnResetCashDrawer.Visible = True
        btnPrintShiftRegister.Visible = True
    End Sub
    ''' <summary>
    ''' Returns the register's non-blank lines in file order, so item 0 is the first record.
    ''' </summary>
    Private Function readCashDrawer() As ArrayList
        Dim tk As String = ""
        Dim tkts As New ArrayList
        Dim xx As New StreamReader(AppPath + "\cash\cashRegister.txt")
        Do While xx.Peek() > -1
            tk = xx.ReadLine()
            If tk <> "" Then
                tkts.Add(tk)
            End If
        Loop
        xx.Close()
        Return tkts
    End Function

    ''' <summary>
    ''' e True starts a new shift, and e False replaces the float within the current one. Either way
    ''' an existing register with a usable first line is archived first.
    ''' </summary>
    Private Sub resetCashDrawer(ByVal n As Double, Optional ByVal e As Boolean = False)
        Try
            Dim dd As String = Today.ToString("yyyy-MM-dd")
            Dim a, c, d, reg, mtd, emp, tmn, ven As String
            a = String.Empty
            reg = String.Empty
            emp = String.Empty
            mtd = String.Empty
            tmn = String.Empty
            c = String.Empty
            d = String.Empty
            ven = String.Empty
            ' Records whether the old register was copied and deleted. The fallback after the If
            ' uses it, so a new shift is recorded exactly once.
            Dim archived As Boolean = False
            'remove old cash drawer file and create new file
            If File.Exists(AppPath + "\cash\cashRegister.txt") Then
                Dim f As New FileInfo(AppPath + "\cash\cashRegister.txt")
                If f.Length > 0 Then
                    Dim xx As ArrayList = Me.readCashDrawer
                    If xx.Count > 0 Then
                        Dim b1 As String = xx.Item(0).ToString
                        Dim x1() As String = b1.Split(","c)
                        If x1.Length > 1 Then
                            ' The archive name is t.ven, then field 0, then field 1 without
                            ' colons. A first line with fields D1 and 09:30 gives t.ven +
                            ' "D10930.txt". Overwrite is allowed, so a second reset in the same
                            ' minute replaces the earlier copy.
                            File.Copy(AppPath + "\cash\cashRegister.txt", (AppPath + "\cash\" + t.ven + x1(0) + x1(1).Replace(":", "") + ".txt"), True)
                            File.Delete(AppPath + "\cash\cashRegister.txt")
                            Thread.Sleep(1000)
                            archived = True
                            If e = True Then
                                'starting a new shift
                                modMain.CashCurr = n
                                labCash.Text = labCash.Text + " Float"
                                RaiseEvent cashRegisterAdd("Reset", CInt(n), 0, 0, 0, 0, 0)
                            Else
                                'start a new float
                                Dim x As New StreamWriter(AppPath + "\cash\cashRegister.txt", True)
                                For Each vv As String In xx
                                    a = DateTime.Now.ToString("hh:mm")
                                    Dim spl() As String = vv.Split(","c)
                                    If spl(2).Substring(0, 1) = "R" Then
                                        spl(3) = n.ToString
                                    End If
                                    reg = spl(2)
                                    ' Passing through CDbl and CStr normalises the amount, so
                                    ' "100.50" is written back as "100.5".
                                    amt = CDbl(spl(3))
                                    emp = spl(4)
                                    mtd = spl(5)
                                    tmn = spl(6)
                                    c = spl(7)
                                    d = spl(8)
                                    x.WriteLine(dd + "," + a + "," + reg + "," + CStr(amt) + "," + emp + "," + mtd + "," + tmn + "," + c + "," + d)
                                Next
                                x.Close()
                                labCash.Text = labCash.Text + " New Float"
                            End If
                            Application.DoEvents()
                            ' Both branches set the opening amount to n. Only the new-shift branch
                            ' also sets the current total.
                            modMain.CashOpen = n
                            cashPin = ""
                            RaiseEvent displayCash()
                            pntTicket.PrintRegistrySummary(0)
                        End If
                    End If
                End If
            End If
            ' A missing or empty register, or one whose first line has no second field, has
            ' nothing to archive, and a new shift still records its float.
            If e = True And archived = False Then
                modMain.CashCurr = n
                labCash.Text = labCash.Text + " Float"
                RaiseEvent cashRegisterAdd("Reset", CInt(n), 0, 0, 0, 0, 0)
                modMain.CashOpen = n
                cashPin = ""
                RaiseEvent displayCash()
                pntTicket.PrintRegistrySummary(0)
            End If
        Catch ex As Exception
            ' Any failure, such as a short line or a locked file, is reported with the exception
            ' text. Steps already done, such as the archive copy, stay done.
            ans = Qa.Answer("CASH DRAWER RESET||ex:-" + ex.Message, Qax.Presets.onlyOK, "", 10, 10, 408, 496)
        End Try
    End Sub
    Private Sub endShift()
        cashWithdrawl(True)
    End Sub
    ''' <summary>
    ''' Logs the labCash amount as a withdrawal. Ending a shift zeroes both totals and prints a
    ''' summary with the amount, while a plain withdrawal subtracts it: 200 less 50 leaves 150.
    ''' </summary>
    Public Sub cashWithdrawl(ByVal endShiftSwitch As Boolean)
        'Withdrawl cash from the till
        If IsNumeric(labCash.Text) = False Then
            labCash.Text = "Enter Amount"
            Exit Sub
        End If
        Dim n As Double = Convert.ToDouble(labCash.Text)
        TermA.CashRegisterAdd("Withdrawl", n, 0, 0, 0, 0, 0)

        If endShiftSwitch = True Then
            labCash.Text = "Shift Ended"
            ' Zeroing CashCurr makes the next startShift take the reset path with a fresh float.
            modMain.CashCurr = 0
            modMain.CashOpen = 0
            btnStartShift.Visible = True
            btnEndShift.Visible = False
            btnDeposit.Visible = False
            btnWithdraw.Visible = False
            btnResetCashDrawer.Visible = False
            btnPrintShiftRegister.Visible = False
            Application.DoEvents()
            pntTicket.PrintRegistrySummary(n)
        Else
            ' n is already read, so appending text only changes the display, for example "50
            ' Withdrawl".
            labCash.Text = labCash.Text + " Withdrawl"
            Application.DoEvents()
            modMain.CashCurr = modMain.CashCurr - n
            pntTicket.PrintRegistrySummary(0)
        End If
        cashPin = ""
        RaiseEvent displayCash()
    End Sub
    Public Sub cashDeposit()
        If IsNumeric(labCash.Text) = False Then
            labCash.Text = "Enter Amount"
            Exit Sub
        End If
        Dim n As Double = Convert.ToDouble(labCash.Text)
        TermA.CashRegisterAdd("Deposit", n, 0, 0, 0, 0, 0)
        labCash.Text = labCash.Text + "  Deposited"
        Application.DoEvents()
        cashPin = ""
        ' A deposit into an unopened drawer also becomes the opening amount. Depositing 80 with
        ' CashOpen 0 sets CashOpen to 80 and adds 80 to CashCurr.
        If modMain.CashOpen = 0 Then modMain.CashOpen = n
        modMain.CashCurr = modMain.CashCurr + n
        RaiseEvent displayCash()
        pntTicket.PrintRegistrySummary(0)
    End Sub
    Private Sub btnX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnX.Click
        labCash.Text = ""
        cashPin = ""
    End Sub
    ''' <summary>
    ''' A left release starts the shift. Releasing another button while Ctrl is held instead
    ''' replaces the float mid-shift without starting anything.
    ''' </summary>
    Private Sub btnStartShift_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStartShift.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            startShift()
        ElseIf (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
            'Check to see if a CASH Float has been entered
            If IsNumeric(labCash.Text) = False Then
                labCash.Text = "Enter Float"
                Exit Sub
            End If
            resetCashDrawer(Convert.ToDouble(labCash.Text), False)
        End If
    End Sub
    Private Sub btnStartShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartShift.Click
        startShift()
    End Sub
    Private Sub btnEndShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndShift.Click
        endShift()
    End Sub
    ''' <summary>
    ''' Same pattern as Start Shift: the left button ends the shift, and another button with Ctrl
    ''' held replaces the float.
    ''' </summary>
    Private Sub btnEndShift_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnEndShift.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            endShift()
        ElseIf (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
            'Check to see if a CASH Float has been entered
            If IsNumeric(labCash.Text) = False Then
                labCash.Text = "Enter Float"
                Exit Sub
            End If
            Dim n As Double = Convert.ToDouble(labCash.Text)
            resetCashDrawer(n, False)
        End If
    End Sub
    ''' <summary>
    ''' After a correct PIN, the buttons shown depend on whether the register was written on the
    ''' terminal's working day and whether a float is open.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        'Start The Shift with a FLoat Amount
        If pinMode = True Then
            If cashPin = CashDrawerPin Then
                pinMode = False
                pinOK = True
                labCash.Text = "Enter Amount"
                ' A register from an earlier day must be closed first, so only End Shift is
                ' offered.
                If isSameDate() = False Then
                    labCash.Text = "Must End Shift"
                    btnEndShift.Visible = True
                ElseIf modMain.CashOpen = 0 Then
                    btnStartShift.Visible = True
                Else
                    btnDeposit.Visible = True
                    btnWithdraw.Visible = True
                    btnStartShift.Visible = False
                    btnEndShift.Visible = True
                    btnPrintShiftRegister.Visible = True
                    btnResetCashDrawer.Visible = True
                End If
            Else
                pinOK = False
                labCash.Text = "InCorrect Pin"
            End If
            ' One attempt per Enter press: the entry is cleared and Enter is hidden whether or not
            ' the PIN matched.
            cashPin = ""
            btnEnter.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Compares only the date part of the register's last write time with modMain.dat parsed by
    ''' DateTime.Parse. A missing file reports a fixed far-past time, so the result is False.
    ''' </summary>
    Private Function isSameDate() As Boolean
        Dim f As New FileInfo(AppPath + "\cash\cashRegister.txt")
        If f.LastWriteTime.Date = DateTime.Parse(modMain.dat).Date Then
            Return True
        End If
        Return False
    End Function

    Private Sub btnPeriod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriod.Click
        ' Allows at most one decimal point per entry.
        If cashPin.Contains(".") = False Then
            cashPin = cashPin + "."
            labCash.Text = cashPin
        End If
    End Sub
    Private Sub btnWithdraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWithdraw.Click
        cashWithdrawl(False)
    End Sub
    Private Sub btnDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeposit.Click
        cashDeposit()
    End Sub
    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click
        ' Each digit button's Tag must hold its digit as numeric text, or CInt throws.
        Dim n As Integer = CInt(CType(sender, Control).Tag)
        If pinMode = True Then
            ' The first PIN digit clears the prompt, and each digit adds one asterisk.
            If cashPin = "" Then labCash.Text = ""
            cashPin = cashPin + n.ToString.Trim
            labCash.Text = labCash.Text + "*"
        Else
            ' In amount mode the entry is shown as typed: 1, 2, period, 5 gives "12.5".
            cashPin = cashPin + n.ToString.Trim
            labCash.Text = cashPin
        End If
    End Sub
    Private Sub btnCashDrawerHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashDrawerHelp.Click
        ' Any failure to open the help page is ignored.
        Try
            Process.Start("http://www.terminal-help.example/termhelp/help.html")
        Catch
        End Try
    End Sub
    Private Sub btnPrintShiftRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintShiftRegister.Click
        ' Reprints the summary with zero as the amount, as deposits and plain withdrawals do.
        pntTicket.PrintRegistrySummary(0)
    End Sub
End Class
