''' <summary>
''' Adds each BetReply to lstQueue as one row: dat in the first column, then ser, rac, dol, tps and
''' txt.
''' </summary>
Public Class ctlQueue

    Public Sub addQueue(ByVal _qeu As MeldeVik.BetReply)
        ' Any exception while building or adding the row is swallowed, so the caller never sees an
        ' error.
        Try
            Dim _lst As New ListViewItem
            _lst.Text = _qeu.dat
            _lst.SubItems.Add(_qeu.ser)
            _lst.SubItems.Add(_qeu.rac)
            _lst.SubItems.Add(_qeu.dol)
            _lst.SubItems.Add(_qeu.tps)
            _lst.SubItems.Add(_qeu.txt)
            lstQueue.Items.Add(_lst)
        Catch ex As Exception
        End Try
    End Sub


End Class
