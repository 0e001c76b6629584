''' <summary>
''' Holds a printer name, ten text rows, and a logo's file, image and size as public fields, with no
''' behaviour of its own.
''' </summary>
Public Class TicketInformation

    Public Printer As String

    Public row0 As String

    Public row1 As String
    Public row2 As String
    Public row3 As String
    Public row4 As String
    Public row5 As String
    Public row6 As String
    Public row7 As String
    Public row8 As String
    Public row9 As String
    Public LogoFile As String
    Public Logo As Image
    Public LogoSize As String

End Class
