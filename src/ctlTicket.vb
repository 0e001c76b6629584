' A user control for editing ticket print settings: on load it copies the shared Ticket values
' (ten text rows, printer, logo file and logo size) into thirteen text boxes, and each later edit
' writes that box back to Ticket. The isLoading flag keeps the load-time assignments from counting
' as edits. Any edit sets txtChanged, so leaving the control calls TicketInfo("PUT"). Two buttons
' build sample bet and receipt data and print them through a fresh PrintTicket.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging

Public Class ctlTicket
    Dim txtChanged As Boolean = False
    ''' <summary>
    ''' Upper bound 13 gives fourteen slots; load fills indices 0 to 12, the same numbers the change
    ''' handler reads from each box's Tag.
    ''' </summary>
    Dim tx(13) As TextBox
    Dim TicketChanged As Boolean = False
    Dim isLoading As Boolean = False
    Dim pntTicket As New PrintTicket
    Private Sub Ticket_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Saves only when a box was edited after the control loaded.
        If txtChanged Then
            TicketInfo("PUT")
        End If
    End Sub
    Private Sub ctlTicket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each Text assignment below raises TextChanged, so this flag must be set first or loading
        ' would mark the ticket changed.
        isLoading = True
        tx(0) = T0
        tx(1) = T1
        tx(2) = T2
        tx(3) = T3
        tx(4) = T4
        tx(5) = T5
        tx(6) = T6
        tx(7) = T7
        tx(8) = T8
        tx(9) = T9
        tx(10) = T10
        tx(11) = T11
        tx(12) = T12
        tx(0).Text = Ticket.row0
        tx(1).Text = Ticket.row1
        tx(2).Text = Ticket.row2
        tx(3).Text = Ticket.row3
        tx(4).Text = Ticket.row4
        tx(5).Text = Ticket.row5
        tx(6).Text = Ticket.row6
        tx(7).Text = Ticket.row7
        tx(8).Text = Ticket.row8
        tx(9).Text = Ticket.row9
        tx(10).Text = Ticket.Printer
        tx(11).Text = Ticket.LogoFile
        tx(12).Text = Ticket.LogoSize
        isLoading = False
    End Sub

    ''' <summary>
    ''' One handler serves all thirteen boxes and relies on each Tag holding the box's index; a
    ''' non-numeric Tag makes CInt throw, and a number outside 0 to 12 matches no case.
    ''' </summary>
    Private Sub T1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T11.TextChanged, T0.TextChanged, T10.TextChanged, T9.TextChanged, T8.TextChanged, T7.TextChanged, T6.TextChanged, T5.TextChanged, T4.TextChanged, T3.TextChanged, T2.TextChanged, T1.TextChanged, T12.TextChanged
        If isLoading Then Exit Sub
        txtChanged = True
        Select Case CInt(CType(sender, Control).Tag)
            Case 0
                Ticket.row0 = tx(0).Text
            Case 1
                Ticket.row1 = tx(1).Text
            Case 2
                Ticket.row2 = tx(2).Text
            Case 3
                Ticket.row3 = tx(3).Text
            Case 4
                Ticket.row4 = tx(4).Text
            Case 5
                Ticket.row5 = tx(5).Text
            Case 6
                Ticket.row6 = tx(6).Text
            Case 7
                Ticket.row7 = tx(7).Text
            Case 8
                Ticket.row8 = tx(8).Text
            Case 9
                Ticket.row9 = tx(9).Text
            Case 10
                Ticket.Printer = tx(10).Text
            Case 11
                Ticket.LogoFile = tx(11).Text
            Case 12
                Ticket.LogoSize = tx(12).Text
        End Select
        ' Runs after an edit in any box: while the logo size reads "200x100" every keystroke shows
        ' the message, and once it reads "200,100" the image reloads.
        If Not tx(12).Text.Contains(",") Then
            MessageBox.Show("Logo Size Needs a comma between Width and Height")
            Exit Sub
        Else
            reloadTicketImage()
        End If
    End Sub
    Private Sub btnTestTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestTicket.Click

        Dim ticketinfo As New MeldeVik.BetReply
        ticketinfo.tid = "TST"
        ticketinfo.trk = "Test Track"
        ticketinfo.rac = 5
        ticketinfo.dat = Date.Now.ToString("yyyy-MM-dd")
        ticketinfo.dol = 2.00
        ticketinfo.tps = "SU" 'Wager Type
        ticketinfo.tpl = "Superfecta" 'Wager Name
        ticketinfo.txt = "1,2,3,4,5,12/1,2,3,4,5,6.9,11,12/1,2,3,4,5,6,7,8,13,14,15/1,2,3,6,8,9,10,12,14"
        ticketinfo.cnt = 3
        ticketinfo.amt = 6
        Dim gen As New Random
        ' The serial is the only value taken from the form; the rest is fixed sample data.
        ticketinfo.ser = txtSerialNumber.Text.Trim()
        ' Each click replaces the shared printer instance with a new one.
        pntTicket = New PrintTicket()
        pntTicket.PrintBetTicket(ticketinfo)
    End Sub

    Private Sub btnTestReciept_Click(sender As System.Object, e As EventArgs) Handles btnTestReciept.Click
        Dim TransInfo As New MeldeVik.transactioninfo
        TransInfo.ser = "OT-1234"
        TransInfo.dat = Today.ToString("yyyy-MM-dd")
        TransInfo.ven = "sold venue"
        TransInfo.rfd = 2
        TransInfo.pay = 2.80
        TransInfo.sts = "cancel"

        pntTicket = New PrintTicket()
        pntTicket.PrintReceipt(TransInfo, False)
    End Sub


End Class
