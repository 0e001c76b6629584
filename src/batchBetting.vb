''' <summary>
''' The batch betting window the SEW terminal's BATCH BETTING button opens and closes.
''' </summary>
Public Class batchBetting
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "BATCH BETTING"
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(600, 400)
        Me.BackColor = Color.Black
        Me.ForeColor = Color.White
    End Sub
End Class
