''' <summary>
''' Full-form panel TermA shows while the service suspends or re-initialises the terminal; msg
''' carries the text initDelegate sets.
''' </summary>
Public Class updatePanel
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents msg As New System.Windows.Forms.Label

    Public Sub New()
        Me.BackColor = Color.Black
        msg.Dock = DockStyle.Fill
        msg.ForeColor = Color.Yellow
        msg.Font = New Font("Arial", 28, FontStyle.Bold)
        msg.TextAlign = ContentAlignment.MiddleCenter
        Me.Controls.Add(msg)
    End Sub
End Class
