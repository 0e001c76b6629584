' Shows one race's results in a window with a drop shadow that the user can drag by its header
' label or image. DisplayAresult reads the race whose number is in rac from shared result data,
' clears both lists, then puts result entries 1 to 5 in lstWPS and entries 6 up to nre in
' lstExotics. The three mouse handlers share blnMoving and the MouseDownX/MouseDownY offsets, so a
' MouseDown must come before MouseMove can move the form. Clicking the image raises resultClose
' for the owner to handle.
Option Compare Text
Option Strict Off
Option Explicit On

Public Class Results

    Public Sub New()
        MyBase.New()

        blnMoving = False

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Event resultClose()

    ''' <summary>
    ''' Window class style bit ORed into CreateParams below, so the shadow is set when the window is
    ''' created, not afterwards.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private blnMoving As Boolean
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub Result_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each load puts the form back at (160, 280), whatever position it had before.
        Me.Location = New Point(160, 280)
    End Sub
    Public Sub DisplayAresult()
        Dim lstresult As ListViewItem
        Dim txt As String
        Dim o As Integer
        Dim j As Integer
        Dim win As String
        Dim place As String
        Dim show As String
        Dim str As String
        Dim str2 As String
        ' Returns before ClearResult, so a zero race number leaves the previous header and rows
        ' showing.
        If rac = 0 Then Exit Sub
        j = 0
        place = String.Empty
        win = String.Empty
        show = String.Empty
        str = String.Empty
        str2 = String.Empty
        o = rac
        ClearResult()

        lblHeader.Text = "RESULTS     " & trk.ToUpper & " Race   " & o.ToString
        ' With nre at zero, only one row is shown: "NO RESULT" in the third column when rs is
        ' Nothing, otherwise the text of rs(0) in the second column.
        If di.tk(tdx).rc(o).nre = 0 Then
            lstresult = New ListViewItem
            If di.tk(tdx).rc(o).rs Is Nothing Then
                lstresult.Text = String.Empty
                lstresult.SubItems.Add("")
                lstresult.SubItems.Add("NO RESULT")
            Else
                lstresult.Text = String.Empty
                lstresult.SubItems.Add(di.tk(tdx).rc(o).rs(0).txt)
            End If
            lstWPS.Items.Add(lstresult)
            Exit Sub
        Else

            ' Whenever nre is nonzero, entries 1 to 5 are always read, so rs must hold at least
            ' those five entries.
            For j = 1 To 5
                ' With Option Compare Text, a value equal to "0" shows as a single space, leaving
                ' that cell blank.
                If di.tk(tdx).rc(o).rs(j).win = "0" Then
                    win = " "
                Else
                    win = di.tk(tdx).rc(o).rs(j).win
                End If
                If di.tk(tdx).rc(o).rs(j).plc = "0" Then
                    place = " "
                Else
                    place = di.tk(tdx).rc(o).rs(j).plc
                End If
                If di.tk(tdx).rc(o).rs(j).shw = "0" Then
                    show = " "
                Else
                    show = di.tk(tdx).rc(o).rs(j).shw
                End If
                lstresult = New ListViewItem
                lstresult.Text = String.Empty
                lstresult.SubItems.Add(di.tk(tdx).rc(o).rs(j).txt & " ")
                lstresult.SubItems.Add(di.tk(tdx).rc(o).rs(j).nam)
                lstresult.SubItems.Add(win)
                lstresult.SubItems.Add(place)
                lstresult.SubItems.Add(show)
                lstWPS.Items.Add(lstresult)
            Next
            ' When nre is below 6 this loop doesn't run and lstExotics stays empty.
            For j = 6 To di.tk(tdx).rc(o).nre
                lstresult = New ListViewItem
                lstresult.Text = String.Empty
                ' A nonempty value with no decimal point is shown as it is. Otherwise a leading
                ' "0." is shortened, so "0.50" becomes ".50", while "2.00" stays "2.00". An empty
                ' value falls through unchanged.
                If di.tk(tdx).rc(o).rs(j).dol <> "" And di.tk(tdx).rc(o).rs(j).dol.Contains(".") = False Then
                    str = String.Empty
                    str2 = di.tk(tdx).rc(o).rs(j).dol
                Else
                    str = String.Empty
                    ' Replace changes every "0." in the string, not only the leading one.
                    If di.tk(tdx).rc(o).rs(j).dol.StartsWith("0.") Then
                        str2 = di.tk(tdx).rc(o).rs(j).dol.Replace("0.", ".")
                    Else
                        str2 = di.tk(tdx).rc(o).rs(j).dol
                    End If
                End If
                lstresult.SubItems.Add(str & str2)
                lstresult.SubItems.Add(Tps2Tpl(di.tk(tdx).rc(o).rs(j).tps))
                txt = di.tk(tdx).rc(o).rs(j).txt
                ' Text is cut at 40 characters, and the rest goes on its own row below. For
                ' example, 55 characters give 40 characters here and 15 on the next row.
                If txt.Length > 40 Then
                    lstresult.SubItems.Add(txt.Substring(0, 40))
                Else
                    lstresult.SubItems.Add(txt)
                End If
                lstresult.SubItems.Add(di.tk(tdx).rc(o).rs(j).pay)
                lstExotics.Items.Add(lstresult)
                If txt.Length > 40 Then
                    lstresult = New ListViewItem
                    lstresult.Text = String.Empty
                    lstresult.SubItems.Add("")
                    lstresult.SubItems.Add("")
                    ' This extra row has blank cells in the columns to the left of the text.
                    lstresult.SubItems.Add(txt.Substring(40))
                    lstExotics.Items.Add(lstresult)
                End If

            Next
        End If
    End Sub
    Private Sub ClearResult()
        lblHeader.Text = "RESULTS"
        lstWPS.Items.Clear()
        lstExotics.Items.Clear()
    End Sub

    ''' <summary>
    ''' Releasing the left button ends the drag, so later moves don't shift the form.
    ''' </summary>
    Private Sub LblHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseUp, moveImage.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            blnMoving = False
        End If
    End Sub

    Private Sub LblHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseDown, moveImage.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            blnMoving = True
            ' The grab point is stored in the coordinates of the control that was pressed.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    Private Sub LblHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseMove, moveImage.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If blnMoving Then
                Dim pp As New Point
                ' The form moves by how far the pointer has drifted from the grab point. Because
                ' the control moves with the form, the grab point stays under the pointer.
                pp.X = Me.Location.X + (e.X - MouseDownX)
                pp.Y = Me.Location.Y + (e.Y - MouseDownY)
                Me.Location = pp
            End If
        End If
    End Sub

    Private Sub moveImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles moveImage.Click
        RaiseEvent resultClose()
    End Sub

End Class
