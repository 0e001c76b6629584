''' <summary>
''' Shows a text value in labtxt and moves itself to position (20, 700) when loaded.
''' </summary>
Public Class betView

    Private Sub betView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New Point(20, 700)

    End Sub
    Dim tx As String = ""
    Public Property txt As String
        Get
            Return tx
        End Get
        Set(ByVal value As String)
            ' Storing the value also refreshes the label at once.
            tx = value
            labtxt.Text = tx
        End Set
    End Property
End Class
