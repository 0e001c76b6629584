' A keypad form that builds a bet amount as text from digit and decimal-point clicks, raising
' amount with the running value after each change. The header label and move image drag the form.
' MouseDown records the grab point, MouseMove shifts the form, and blnDragged stops the Click that
' ends a drag from hiding the form.
Option Compare Text

Public Class BetPad
    '//Test to see if label can be moved easily
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnDragged As Boolean = False

#Region "CS_DROPSHADOW"
    'allows the form to get a bit of a shadow behind it
    Private Const CS_DROPSHADOW = &H20000
    ''' <summary>
    ''' The drop-shadow bit is ORed into the class style the base form supplies, so it takes effect
    ''' when the window is created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As _
                Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
#End Region

    Public Event amount(a As String)
    Dim bPad(9) As Button
    Dim val As String = String.Empty

    Private Sub BetPad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bPad(0) = pad0
        bPad(1) = pad1
        bPad(2) = pad2
        bPad(3) = pad3
        bPad(4) = pad4
        bPad(5) = pad5
        bPad(6) = pad6
        bPad(7) = pad7
        bPad(8) = pad8
        bPad(9) = pad9
        Me.Location = New Point(700, 200)
    End Sub

    Private Sub pad0_Click(sender As Object, e As System.EventArgs) Handles pad0.Click, pad1.Click, pad2.Click, pad3.Click, pad4.Click, pad5.Click, pad6.Click, pad7.Click, pad8.Click, pad9.Click
        ' Each digit button's text is appended; for example, "1.5" followed by pad0 gives "1.50".
        val &= CType(sender, Control).Text
        RaiseEvent amount(val)
    End Sub

    Private Sub padPeriod_Click(sender As Object, e As System.EventArgs) Handles padPeriod.Click
        ' A string compared with Nothing treats Nothing as empty, so this holds after Clear too.
        If val <> Nothing Then
            If val.Contains(".") Then
                Exit Sub
            End If
        End If
        val &= "."
        ' A lone "." is not raised. The next digit then raises ".5".
        If val <> "." Then RaiseEvent amount(val)
    End Sub

    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btnClear.Click
        ' Concatenation treats Nothing as empty, so the next digit starts a fresh value.
        val = Nothing

        RaiseEvent amount(val)
    End Sub

    Private Sub moveImage_Click(sender As Object, e As System.EventArgs) Handles moveImage.Click
        ' Click follows MouseUp, so a press that moved the form leaves it shown.
        If blnDragged Then Exit Sub
        Me.Hide()
    End Sub

    Private Sub LblHeader_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles moveImage.MouseUp, lblHeader.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            blnMoving = False
        End If
    End Sub

    Private Sub LblHeader_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles moveImage.MouseDown, lblHeader.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            blnMoving = True
            blnDragged = False
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub LblHeader_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles moveImage.MouseMove, lblHeader.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If blnMoving = True Then
                Dim temp As New Point
                ' e.X is relative to the dragged control, which moves with the form. Grabbing at
                ' X=10 and moving to 15 shifts the form 5 right.
                temp.X = Me.Location.X + (e.X - MouseDownX)
                temp.Y = Me.Location.Y + (e.Y - MouseDownY)
                If e.X <> MouseDownX OrElse e.Y <> MouseDownY Then blnDragged = True
                Me.Location = temp
            End If
        End If
    End Sub

End Class
