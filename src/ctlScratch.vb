' Lists the scratches for the selected track: on Load, display reads the track at index tdx,
' colours its name, then splits each race's comma-separated scr string into one row per runner
' number.
Option Compare Text

Public Class ctlScratch

    Public Sub display()
        Dim szTrack As String
        Dim counter As Integer = 0
        Dim actualcount As Integer = 0

        szTrack = modMain.di.tk(modMain.tdx).trk
        labTrack.Text = szTrack
        ' Yellow marks any track name containing POTS, in any letter case.
        If szTrack.ToUpper.IndexOf("POTS") >= 0 Then
            labTrack.ForeColor = Color.Yellow
        Else
            labTrack.ForeColor = Color.White
        End If

        lstScratches.Items.Clear()
        Dim del As String
        For counter = 1 To modMain.di.tk(modMain.tdx).nrs
            If modMain.di.tk(modMain.tdx).rc(counter).scr <> "" Then
                actualcount += 1
                Dim tempstring As String = modMain.di.tk(modMain.tdx).rc(counter).scr
                Dim myArray As String() = tempstring.Split(New Char() {","c})
                For Each del In myArray
                    Dim lstitem As New ListViewItem
                    lstitem.Text = ""
                    lstitem.SubItems.Add(counter.ToString)
                    lstitem.SubItems.Add(del)
                    ' Each comma piece must parse as an integer for CInt, since it indexes that
                    ' race's rn runners.
                    lstitem.SubItems.Add(" " & modMain.di.tk(modMain.tdx).rc(counter).rn(CInt(del)).nam)
                    lstScratches.Items.Add(lstitem)
                Next
            End If
        Next
        ' actualcount counts races with a non-empty scr, so this placeholder row appears only when
        ' none have one.
        If actualcount = 0 Then
            Dim lstitem As New ListViewItem
            lstitem.Text = ""
            lstitem.SubItems.Add("")
            lstitem.SubItems.Add("")
            lstitem.SubItems.Add("NO SCRATCHES")
            lstScratches.Items.Add(lstitem)
            lstScratches.Width = Me.Width
        End If
    End Sub

    Private Sub scratches_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        display()
    End Sub

    Private Sub lstScratches_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstScratches.Resize
        'RESIZE LAST COLUMN TO FIT IN THE SPACE
        If lstScratches.Columns.Count > 0 Then
            ' The guard checks that some column exists, but this line indexes the fourth, so at
            ' least four columns are required.
            lstScratches.Columns(3).Width = lstScratches.Width
        End If
    End Sub

End Class
