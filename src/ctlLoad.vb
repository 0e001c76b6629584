''' <summary>
''' Centres an image and a label horizontally on the primary screen's working area on load, then
''' processes pending window messages.
''' </summary>
Public Class ctlLoad


    Private Sub ctlLoad_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        PictureBox6.Location = New Point(CInt((Screen.PrimaryScreen.WorkingArea.Width / 2) - (PictureBox6.Width / 2)), 76)
        Label17.Location = New Point(CInt((Screen.PrimaryScreen.WorkingArea.Width / 2) - (Label17.Width / 2)), 152)
        Application.DoEvents()
    End Sub
End Class
