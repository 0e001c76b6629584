' Shows Message in a label and closes after Duration seconds or at a click on the form. Load reads
' both properties, so they must be set before the form is shown.
Imports System.Windows.Forms
Public Class timedMsg
    Private _timer As Timer

    Private _message As String
    Private _duration As Integer

    Public Property Message() As String
        Get
            Return _message
        End Get
        Set(ByVal value As String)
            _message = value
        End Set
    End Property

    Public Property Duration() As Integer
        Get
            Return _duration
        End Get
        Set(ByVal value As Integer)
            _duration = value
        End Set
    End Property
    Private Sub timedMsg_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        labMsg.Text = _message

        ' timer

        Timer1.Interval = Duration * 1000
        Timer1.Start()

    End Sub
    Private Sub timedMsg_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub
End Class
