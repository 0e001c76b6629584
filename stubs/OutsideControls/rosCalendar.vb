' Stand-in for the Rosnet rosCalendar date picker (outside control, not served by any registry):
' a prompt above a month calendar that raises sDateChanged and, with twoDates, eDateChanged.
Namespace Rosnet

    Public Class rosCalendar
        Inherits UserControl

        Public Event sDateChanged(ByVal d As Date)
        Public Event eDateChanged(ByVal d As Date)

        Private ReadOnly prompt As New Label
        Private WithEvents month As New MonthCalendar
        Private twoDatesX As Boolean

        Public Property showLeapYear As Boolean

        Public Sub New()
            prompt.Dock = DockStyle.Top
            prompt.Height = 40
            month.Location = New Point(0, 44)
            month.MaxSelectionCount = 1
            ' Its own font: Mono draws no weekday names and no days with the dialogs' 8.25 pt one.
            month.Font = New Font(FontFamily.GenericSansSerif, 12)
            Controls.Add(month)
            Controls.Add(prompt)
            Size = New Size(392, 384)
        End Sub

        Public Property msg As String
            Get
                Return prompt.Text
            End Get
            Set(ByVal value As String)
                prompt.Text = value
            End Set
        End Property

        Public Property oneDate As Boolean
            Get
                Return Not twoDatesX
            End Get
            Set(ByVal value As Boolean)
                twoDates = Not value
            End Set
        End Property

        ''' <summary>With two dates a range is picked: its first day is the start, its last the end.</summary>
        Public Property twoDates As Boolean
            Get
                Return twoDatesX
            End Get
            Set(ByVal value As Boolean)
                twoDatesX = value
                month.MaxSelectionCount = If(value, 366, 1)
            End Set
        End Property

        Public Property currentDate As Date
            Get
                Return month.SelectionStart
            End Get
            Set(ByVal value As Date)
                month.SetDate(value)
            End Set
        End Property

        Private Sub month_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles month.DateChanged
            RaiseEvent sDateChanged(e.Start)
            If twoDatesX Then RaiseEvent eDateChanged(e.End)
        End Sub
    End Class
End Namespace

Namespace rosCalendar
    ''' <summary>Named by an Imports line of the program; it holds nothing the program calls.</summary>
    Public Class calSelect
    End Class
End Namespace
