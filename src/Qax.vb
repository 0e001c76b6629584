' Shows a borderless modal message dialog and reports which button the user chose. Answer writes
' the header and message, then calls choosePresets to set the button captions and to show or hide
' the input box and calendar. It then blocks in ShowDialog until a button click or Enter closes
' the form, and returns RetValue. Those handlers also leave the trimmed input in TextOut, while
' calendar events write formatted picks into sDate and eDate. Dragging the header or moveImage
' moves the form.
Option Compare Text
Option Explicit On 

Public Class Qax


    ''' <summary>
    ''' Window class style bit that asks Windows for a drop shadow; CreateParams ORs it into the
    ''' style when the handle is created.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Member values 0 to 7 line up with the Case numbers in choosePresets, which receives the
    ''' preset as an Integer.
    ''' </summary>
    Public Enum Presets
        onlyOK
        onlyOKCancel
        textOKCancel
        textYesNo
        yesNo
        oneDate
        twoDatesOK
        LoginOK

    End Enum

    Private WithEvents Frm As Form
    Private WithEvents cal As New Rosnet.rosCalendar
    ''' <summary>
    ''' Value Answer returns: True from the first button or Enter in txtOut, False from the second
    ''' button.
    ''' </summary>
    Private RetValue As Boolean = False
    ''' <summary>
    ''' True only between a left-button press and release on the header or moveImage, so plain mouse
    ''' moves never drag the form.
    ''' </summary>
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private TextOutX As String
    Private dateFormatX As String
    Private sDateX As String

    Private eDateX As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Qax_Load(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the non-date presets use this calendar; the date presets replace it with a new
        ' instance.
        Controls.Add(cal)
        cal.Location = New System.Drawing.Point(5, 29)
    End Sub

    Public Property dateFormat() As String
        Get
            Return dateFormatX
        End Get
        Set(ByVal value As String)
            dateFormatX = value
        End Set
    End Property

    Public Property TextOut() As String
        Get
            Return TextOutX
        End Get
        Set(ByVal value As String)
            TextOutX = value
        End Set
    End Property

    Public Property sDate() As String
        Get
            Return sDateX
        End Get
        Set(ByVal value As String)
            sDateX = value
        End Set
    End Property

    Public Property eDate() As String
        Get
            Return eDateX
        End Get
        Set(ByVal value As String)
            eDateX = value
        End Set
    End Property


    Public Function Answer(ByVal MsgMessage As String, _
   Optional ByVal Presets As Presets = Presets.onlyOK, _
   Optional ByVal MsgHeader As String = "", _
   Optional ByVal x As Integer = 10, Optional ByVal y As Integer = 10, _
   Optional ByVal w As Integer = 408, Optional ByVal h As Integer = 496) _
   As Boolean

        lblHeader.Text = MsgHeader.ToString            'Show Header

        ' The pipe becomes a line break and the backslash a tab, so "Name\Bob|Age\30" shows two
        ' lines, each with a tab gap.
        txtIn.Text = MsgMessage.Replace("|", vbCrLf).Replace("\", Chr(9))        'Show Text

        ' Clearing the box keeps a previous answer from coming back through TextOut.
        txtOut.Text = Nothing
        choosePresets(Presets)                            'Sets Butons
        Location = New Point(x, y)                        'Posicion de la Forma
        ' Blocks until a handler calls Close, so RetValue and TextOut are already set when the
        ' next line reads them.
        ShowDialog()                                      'Show it
        Return RetValue

    End Function

    Private Sub choosePresets(ByVal n As Integer)

        ' The form is reused between calls, so visibility and the password mask are reset before
        ' each preset changes them.
        Buttons1.Visible = True
        Buttons2.Visible = True
        txtOut.PasswordChar = Nothing
        Select Case n
            Case 0  'Opcion 1 Solo OK
                Buttons1.Text = "OK"
                Buttons2.Visible = False
                txtIn.Visible = True
                txtOut.Visible = False
                cal.Hide()
            Case 1  'Opcion 2 Solo OK/Cancel
                Buttons1.Text = "OK"
                Buttons2.Text = "CANCEL"
                txtIn.Visible = True
                txtOut.Visible = False
                cal.Hide()
            Case 2  'Opcion 3 Texto, OK/Cancel
                Buttons1.Text = "OK"
                Buttons2.Text = "CANCEL"
                txtIn.Visible = True
                txtOut.Visible = True
                cal.Hide()
            Case 3  'Opcion 4 Texto, YES/No
                Buttons1.Text = "YES"
                Buttons2.Text = "NO"
                txtIn.Visible = True
                txtOut.Visible = True
                cal.Hide()
            Case 4   'Opcion 5 Solo YES/No
                Buttons1.Text = "YES"
                Buttons2.Text = "NO"
                txtIn.Visible = True
                txtOut.Visible = False
                cal.Hide()
            Case 5  'Select a Date
                Buttons1.Text = "OK"
                Buttons2.Text = "CANCEL"
                txtIn.Visible = False
                txtOut.Visible = False
                ' A fresh calendar drops any earlier picks and handlers, so the AddHandler below
                ' wires up only the new instance.
                Controls.Remove(cal)
                cal = New Rosnet.rosCalendar
                Controls.Add(cal) : cal.Location = New System.Drawing.Point(5, 29)
                cal.Visible = True
                cal.oneDate = True
                ' Hands the message to the calendar because txtIn is hidden in this preset.
                cal.msg = txtIn.Text
                cal.Show()

                AddHandler cal.sDateChanged, AddressOf OnsDateChanged
            Case 6  'Select two Dates
                Buttons1.Text = "OK"
                Buttons2.Text = "CANCEL"
                txtIn.Visible = False
                txtOut.Visible = False
                Controls.Remove(cal)
                cal = New Rosnet.rosCalendar
                Controls.Add(cal) : cal.Location = New System.Drawing.Point(5, 29)
                cal.Visible = True
                cal.twoDates = True
                cal.msg = txtIn.Text
                cal.Show()
                AddHandler cal.sDateChanged, AddressOf OnsDateChanged
                ' The end date goes to eDate through its own event, separately from the start
                ' date.
                AddHandler cal.eDateChanged, AddressOf OneDateChanged
            Case 7 'Opcion 8 LoginOK 

                Buttons1.Text = "OK"
                Buttons2.Text = "CANCEL"
                txtOut.PasswordChar = "*"
                txtIn.Visible = True
                txtOut.Visible = True
                cal.Hide()

        End Select
    End Sub

    Private Sub OnsDateChanged(ByVal d As Date)

        ' dateFormat must be set before a pick; with "dd/MM" the pattern becomes "{0:dd/MM}",
        ' giving day and month split by a slash.
        sDateX = String.Format("{0:" & dateFormatX & "}", d)
    End Sub

    Private Sub OneDateChanged(ByVal d As Date)
        eDateX = String.Format("{0:" & dateFormatX & "}", d)

    End Sub

    Private Sub LblHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseUp, moveImage.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            blnMoving = False
        End If
    End Sub

    Private Sub LblHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseDown, moveImage.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            blnMoving = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the control, so a press at (10,5) and a move to (30,8) shift a
    ''' form at (100,100) to (120,103).
    ''' </summary>
    Private Sub LblHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHeader.MouseMove, moveImage.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If blnMoving Then
                Dim newLocation As Point = New Point()
                newLocation.X = Me.Location.X + (e.X - MouseDownX)
                newLocation.Y = Me.Location.Y + (e.Y - MouseDownY)
                Me.Location = newLocation
            End If
        End If
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Enter submits like the first button, and Handled stops the key from reaching the text
        ' box.
        If e.KeyChar = Chr(ConsoleKey.Enter) Then
            e.Handled = True
            RetValue = True
            TextOut = txtOut.Text.Trim
            Me.Close()
        Else
            MyBase.OnKeyPress(e)
        End If

    End Sub

    Private Sub Buttons1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttons1.Click
        ' Stored even for presets that hide txtOut; it is then the cleared, empty text.
        TextOut = txtOut.Text.Trim
        Me.Close()
        RetValue = True
    End Sub

    Private Sub Buttons2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttons2.Click
        TextOut = txtOut.Text.Trim
        Me.Close()
        RetValue = False
    End Sub


End Class
