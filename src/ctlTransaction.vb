' A user control that fills its labels from one transaction record and raises
' transactionControlRemove so its host can remove it when closed; Option Compare Text makes the
' "A"/"E" tests case-insensitive.
Option Compare Text

Public Class ctlTransaction

    ''' <summary>
    ''' Must be set before displayTicket runs, because it picks which formula fills the total label.
    ''' </summary>
    Public cancel As Boolean = False

    Public Event transactionControlRemove()

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        RaiseEvent transactionControlRemove()
    End Sub

    Public Sub displayTicket(ByVal tInfo As MeldeVik.transactioninfo)
        labStatus.Text = tInfo.sts
        ' A flg outside 1 to 4 leaves labCon's previous text unchanged.
        Select Case tInfo.flg
            Case 1
                labCon.Text = "Active"
            Case 2
                labCon.Text = "Resolved"
            Case 3
                labCon.Text = "Settled"
            Case 4
                labCon.Text = "Out-Of-Date"
        End Select

        ' Hides the first five characters, so "1234567890" shows as "*****67890"; a ser shorter
        ' than five characters makes Substring throw.
        labSer.Text = "*****" & tInfo.ser.Substring(5)
        labDat.Text = tInfo.dat
        labTrk.Text = tInfo.trk
        If tInfo.sig = "A" Then
            labSig.Text = "Afternoon"
        ElseIf tInfo.sig = "E" Then
            labSig.Text = "Evening"
        Else
            labSig.Text = "Special"
        End If

        labRac.Text = tInfo.rac
        labTps.Text = tInfo.tps
        labTxt.Text = tInfo.txt
        labWtx.Text = modMain.t.exc & tInfo.wtx.ToString("N")
        labStx.Text = modMain.t.exc & tInfo.stx.ToString("N")
        ' A cancelled ticket totals rfd plus stx; otherwise rfd 0, pay 100 and wtx 10 give 90.
        If cancel Then
            labTot.Text = modMain.t.exc & (tInfo.rfd + tInfo.stx).ToString("N")
        Else
            labTot.Text = modMain.t.exc & (tInfo.rfd + tInfo.pay - tInfo.wtx).ToString("N")
        End If
        If IsDate(tInfo.cdt) Then
            labCdt.Text = tInfo.cdt
        Else
            labCdt.Text = "n/a"
        End If
        labCtm.Text = tInfo.ctm
        labPay.Text = modMain.t.exc & tInfo.pay.ToString("N")
        labRfd.Text = modMain.t.exc & (tInfo.rfd + tInfo.stx).ToString("N")

    End Sub


End Class
