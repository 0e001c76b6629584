' Prints bet tickets, W2G forms, payout receipts, vouchers, voucher receipts, a paged cash
' register report and a cash drawer summary through System.Drawing.Printing. Each public Print
' method builds a PrintDocument with a StandardPrintController and stores its argument in a class
' field (ar, br, vr, iCancel or endShiftAmount). It then attaches the matching Doc_ PrintPage
' handler, prints to Ticket.Printer or shows a preview, and afterwards disposes the document and
' detaches the handler. The handlers read those fields instead of parameters, so the field has to
' be set before Print or ShowDialog runs. The narrow forms are laid out in points around x = 100,
' while the register report uses display units and a page counter shared with its handler. Option
' Compare Text makes the = and Select Case string tests below ignore case.
Option Compare Text
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.IO

Imports System.IO.Ports
Imports Terminals.MeldeVik

''' <summary>
''' The constructor calls InitializeComponent, so this class has a designer partial. Printing state
''' lives in instance fields shared between the public methods and their handlers, which means one
''' instance can run only one print job at a time.
''' </summary>
Public Class PrintTicket
    Dim barcodeError As String = String.Empty

    Dim textColor As Color = Color.Black
    ''' <summary>
    ''' These fonts are created once per instance and reused by every handler. The number in each
    ''' name is the size in points, and a trailing b marks bold.
    ''' </summary>
    Dim f05 As New Font("Ariel", 5, FontStyle.Regular, GraphicsUnit.Point)
    Dim f06 As New Font("Ariel", 6, FontStyle.Regular, GraphicsUnit.Point)
    Dim f07 As New Font("Ariel", 7, FontStyle.Regular, GraphicsUnit.Point)
    Dim f08 As New Font("Ariel", 8, FontStyle.Regular, GraphicsUnit.Point)
    Dim f08b As New Font("Ariel", 8, FontStyle.Bold, GraphicsUnit.Point)
    Dim f09 As New Font("Ariel", 9, FontStyle.Regular, GraphicsUnit.Point)
    Dim f10 As New Font("Ariel", 10, FontStyle.Regular, GraphicsUnit.Point)
    Dim f10b As New Font("Ariel", 10, FontStyle.Bold, GraphicsUnit.Point)
    Dim f12 As New Font("Ariel", 12, FontStyle.Regular, GraphicsUnit.Point)
    Dim f12b As New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
    Dim f14 As New Font("Ariel", 14, FontStyle.Regular, GraphicsUnit.Point)
    ''' <summary>
    ''' Passed to ManualTicketW2G when the W2G print call throws. That routine reads tx.trx(0), so
    ''' trx must hold at least one entry by then.
    ''' </summary>
    Dim tx As New Transactions
    ''' <summary>
    ''' Set by PrintW2gTicket and PrintBetTicket just before Print, then read by Doc_PrintW2gTicket,
    ''' Doc_PrintTicket and the ManualTicket fallback inside them. It keeps its value after the job
    ''' ends.
    ''' </summary>
    Dim ar As BetReply
    ''' <summary>
    ''' Set by PrintVoucher and PrintVoucherReceipt and read by their PrintPage handlers and by
    ''' ManualTicketVoucher.
    ''' </summary>
    Dim vr As Voucher
    ''' <summary>
    ''' Set by PrintReceipt and read by Doc_PrintReceipt.
    ''' </summary>
    Dim br As transactioninfo
    ''' <summary>
    ''' Replaced by each public Print method. RemoveHandler after Dispose still detaches from the
    ''' same instance, because nothing reassigns doc between AddHandler and RemoveHandler.
    ''' </summary>
    Dim doc As PrintDocument
    ''' <summary>
    ''' Used by showPreview for the register report and disposed by PrintCashRegister once the
    ''' preview closes.
    ''' </summary>
    Dim pvd As PrintPreviewDialog

    ''' <summary>
    ''' Paging state for the register report. MaxItem is the line count, ItemCount the lines per
    ''' page, and StartItem..EndItem the inclusive index range drawn on the current page. Page and
    ''' MaxPage decide HasMorePages.
    ''' </summary>
    Dim MaxPage As Integer = 0
    Dim Page As Integer = 0
    Dim MaxItem As Integer
    Dim StartItem As Integer
    Dim EndItem As Integer
    Dim ItemCount As Integer
    ''' <summary>
    ''' Lines of cashRegister.txt. PrintCashRegister fills it and Doc_PrintCashRegister reads it by
    ''' index; Doc_PrintRegisterSummary also overwrites it with its own read.
    ''' </summary>
    Dim aList() As String
    ''' <summary>
    ''' Running column totals for the register report. They grow across the pages of one job and go
    ''' back to zero only in PrintVarsReset.
    ''' </summary>
    Dim tAmt, tWtx, tStx, tRtx As Double
    Dim tPay As Double
    Dim tRfd As Double
    Dim gAmt As Double
    Dim gPay As Double
    Dim gRfd As Double
    ''' <summary>
    ''' Set from the optional argument of PrintRegistrySummary and printed as the End Shift row. It
    ''' is not part of the Cash Drawer sum.
    ''' </summary>
    Dim endShiftAmount As Double
    ''' <summary>
    ''' Set by PrintReceipt. Doc_PrintReceipt uses it to choose which two amounts make up Total Pay.
    ''' </summary>
    Dim iCancel As Boolean = False
    ''' <summary>
    ''' Raised with an error text and errorMessageDelaySeconds from the Catch of each PrintPage
    ''' handler and from GenerateBarCode. The class shows no message of its own for those errors.
    ''' </summary>
    Public Event displayMessage(ByVal a As String, ByVal n As Integer)

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Prints the W2G layout for t synchronously, because doc.Print returns only after
    ''' Doc_PrintW2gTicket has drawn the page. If the printer name or Print throws, ManualTicketW2G
    ''' receives the class field tx, not t.
    ''' </summary>
    Public Sub PrintW2gTicket(ByVal t As BetReply)
        ' Cursor.Current lasts only until the UI thread next handles messages, so the wait cursor
        ' drops back without an explicit reset.
        Cursor.Current = Cursors.WaitCursor
        Dim w As String = String.Empty
        doc = New PrintDocument
        ' StandardPrintController sends the page straight to the printer without the progress
        ' dialog that PrintDocument shows by default.
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintW2gTicket
        ar = t
        Try
            ' Assigning an unknown printer name does not throw here. Print then raises
            ' InvalidPrinterException, which the Catch below turns into the manual fallback.
            doc.PrinterSettings.PrinterName = Ticket.Printer
            doc.Print()
        Catch
            ManualTicketW2G(tx)
        End Try
        doc.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintW2gTicket
    End Sub
    ''' <summary>
    ''' Draws the W2G page in points: logo, up to ten header rows, the W2G title, race and wager
    ''' details, amounts, serial, and then a customer id or a barcode of ar.ser. Exceptions thrown
    ''' while drawing are caught here and raise PRINT W2G ERROR, so they do not reach the Catch in
    ''' PrintW2gTicket.
    ''' </summary>
    Private Sub Doc_PrintW2gTicket(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim ny As Integer = 0
        Dim textToPrint As String
        Dim textSize As SizeF
        Dim currentHeight As Single = 0
        Dim bt As String = String.Empty
        Try
            ' From here on, coordinates are points (1/72 inch). The centre line x = 100 is
            ' therefore about 1.39 inches from the page origin.
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                ' If the logo file exists under AppPath it is loaded and resized; otherwise the
                ' embedded totepool resource is resized. The result is stored in Ticket.Logo. The
                ' other handlers only read Ticket.Logo, so they draw whatever image this method
                ' last produced.
                If (File.Exists(AppPath + "\" + Ticket.LogoFile)) Then
                    Dim loadImage As Image = Image.FromFile(AppPath + "\" + Ticket.LogoFile)
                    Ticket.Logo = ResizeImage(loadImage, getSize(Ticket.LogoSize), True)
                Else
                    Ticket.Logo = ResizeImage(My.Resources.totepool, getSize(Ticket.LogoSize), True)
                End If
                If (Not IsNothing(Ticket.Logo)) Then
                    .DrawImage(Ticket.Logo, 0, 0)
                    ' Text begins 40 units above the logo's height, so the first header row
                    ' overlaps the lower part of the image. For example, a logo 120 high leaves
                    ' currentHeight at 80 before row 0 adds its own height plus 2.
                    currentHeight = Ticket.Logo.Height - 40
                Else
                    ' Without a logo the header starts 40 points down.
                    currentHeight = 40
                End If
                ' The header rows form a chain. Each block runs only if the previous measured
                ' width was positive. An empty row is still measured and advances currentHeight,
                ' but its zero width fails the next test, so rows after the first blank one are
                ' skipped even if they are set. An empty row0 skips the whole header.
                textToPrint = Ticket.row0
                textSize = .MeasureString(textToPrint, f10b)
                If (textSize.Width > 0) Then
                    textSize = .MeasureString(textToPrint, f10b)
                    currentHeight += textSize.Height + 2
                    ' Centring is x = 100 - width / 2. For example, a 60-point-wide row is drawn
                    ' from 70 to 130.
                    e.Graphics.DrawString(textToPrint, f10b, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row1
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row2
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row3
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row4
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row5
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row6
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row7
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row8
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row9
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If

                ' The title is left-aligned at x = 10, while the rows around it are centred.
                textToPrint = "IRS Form Data W2G"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)

                textToPrint = ar.trk.ToUpper
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                ' Month-first by default and day-first when cmy is "ATR". hh is the 12-hour clock.
                textToPrint = Now.ToString("MM-dd-yyyy hh:mm")
                If cmy = "ATR" Then
                    textToPrint = Now.ToString("dd-MM-yyyy hh:mm")
                End If
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                ' Any sig other than "A", including an empty one, prints Evening. Because of
                ' Option Compare Text, "a" also prints Afternoon.
                If ar.sig = "A" Then textToPrint = "Afternoon" Else textToPrint = "Evening"
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                textToPrint = "RACE " & ar.rac.ToString
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                textToPrint = ar.tpl
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                ' For cmy "ATR", a KEY or BOX prm prints a SELECTIONS or COMBINATION label, and
                ' prm itself is not printed. Otherwise prm is prefixed to the selection text.
                If cmy = "ATR" Then
                    If ar.prm = "KEY" Then
                        textToPrint = "SELECTIONS "
                    ElseIf ar.prm = "BOX" Then
                        textToPrint = "COMBINATION "
                    Else
                        textToPrint = ""
                    End If
                    If textToPrint <> "" Then
                        ' The gap added here uses the height of the line above (ar.tpl in f12)
                        ' before the label is measured. The wrap loop below spaces its lines the
                        ' same way.
                        currentHeight += textSize.Height + 2
                        textSize = .MeasureString(textToPrint, f10)
                        .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                    End If

                    ' String.Replace is ordinal and ignores Option Compare Text. For example, txt
                    ' "BX,1,2,WT,3" becomes "1,2/3" here, and "BX,1,2/3" on the non-ATR branch.
                    textToPrint = ar.txt.Replace(",WT,", "/").Replace("BX,", "")
                Else
                    textToPrint = ar.prm & " " & ar.txt.Replace(",WT,", "/")
                End If
                ' Splits the selection text into 40-character chunks, one centred line each. For
                ' example, 95 characters give lines of 40, 40 and 15. The Do loop runs at least
                ' once, so empty text still draws one empty line and advances currentHeight.
                ny = textToPrint.Length
                Do
                    If ny > 40 Then
                        bt = textToPrint.Substring(0, 40)
                        textToPrint = textToPrint.Substring(40)
                        ny = textToPrint.Length
                    Else
                        bt = textToPrint
                        textToPrint = ""
                        ny = 0
                    End If
                    ' Advances by the previous line's height and only then measures the chunk
                    ' about to be drawn.
                    currentHeight += textSize.Height + 2
                    textSize = .MeasureString(bt, f10)
                    .DrawString(bt, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                Loop While ny > 0

                textToPrint = ar.cnt.ToString & " @ " & ar.dol.ToString("N") & " units"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                ' The amount uses the "N" format with the current culture. For example, 1234.5
                ' prints as 1,234.50 under en-US, prefixed by t.exc.
                textToPrint = t.exc & ar.amt.ToString("N")
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                ' The sales tax line appears only when stx is positive, but the Total line is
                ' printed in both cases. For example, amt 10 and stx 0.70 give Total 10.70.
                If ar.stx > 0 Then
                    textToPrint = "Sales Tax " & t.exc & ar.stx.ToString("N")
                    textSize = .MeasureString(textToPrint, f12)
                    currentHeight += textSize.Height + 2
                    .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                textToPrint = "Total " & t.exc & (ar.amt + ar.stx).ToString("N")
                textSize = .MeasureString(textToPrint, f08)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                textToPrint = ar.ser
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                e.Graphics.DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                ' The stars are drawn 60 below currentHeight, while currentHeight itself moves
                ' only by their height plus 2. The customer id or barcode drawn next therefore
                ' sits above the stars. A 30-point barcode placed at currentHeight ends 30 points
                ' before them.
                textToPrint = "*******************************"
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight + 60)

                ' In voucher mode the customer id replaces the barcode, drawn left-aligned at x =
                ' 10.
                If inVoucherMode = True Then
                    textToPrint = "Customer Id " & ar.cid.ToString
                    textSize = .MeasureString(textToPrint, f10)
                    currentHeight += textSize.Height + 2
                    .DrawString(textToPrint, f14, Brushes.Black, 10, currentHeight)
                Else
                    textToPrint = ar.ser
                    ' GenerateBarCode returns Nothing on failure. ManualTicket then runs from
                    ' inside this handler, and the page finishes without a barcode. Otherwise the
                    ' image is scaled to 185 x 30 points at x = 12.
                    Dim barc As Image = GenerateBarCode(textToPrint)
                    If barc Is Nothing Then
                        ManualTicket(ar)
                    Else
                        .DrawImage(barc, 12, currentHeight, 185, 30)
                    End If

                End If
            End With
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT W2G ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a manual-ticket text of the bet and puts it on the clipboard before printing, so the
    ''' clipboard holds it whether or not the print succeeds. The clipboard step has its own Try, so
    ''' a clipboard failure does not stop the print.
    ''' </summary>
    Public Sub PrintBetTicket(ByVal r As BetReply)
        Cursor.Current = Cursors.WaitCursor
        Dim w As String = String.Empty
        doc = New PrintDocument
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintTicket
        ar = r
        Try
            ' Clipboard calls need an STA thread. If Clear or SetText throws, w is overwritten
            ' with the exception message and printing continues.
            Clipboard.Clear()
            ' Each line has the form |\Label\value and is separated by vbNewLine, the same markup
            ' the ManualTicket routines build.
            w = "|\PRINT ERROR: MANUAL TICKET" & vbNewLine
            w &= "|\Track\" & r.trk & vbNewLine
            w &= "|\Date\" & dat & vbNewLine
            w &= "|\Perf\" & r.sig & vbNewLine
            w &= "|\Race\" & r.rac.ToString & vbNewLine
            w &= "|\Pool\" & Tps2Tpl(r.tps) & vbNewLine
            w &= "|\Post\" & r.prm & " " & r.txt & vbNewLine
            w &= "|\Bets\" & r.cnt & vbNewLine
            w &= "|\Unit\" & r.dol.ToString("N") & vbNewLine
            w &= "______________________________________" & vbNewLine
            ' When t.exz is 1, one amount is printed with t.ext. Otherwise a second figure, amt *
            ' t.exz with t.exc, follows it. For example, amt 10 and exz 0.5 give "10.00  " then
            ' t.exc and "5.00".
            If t.exz = 1 Then
                w &= "|\Bet\" & t.ext & ar.amt.ToString("N") & vbNewLine
            Else
                w &= "|\Bet\" & t.ext & ar.amt.ToString("N") & "  " & t.exc & (ar.amt * t.exz).ToString("N") & vbNewLine
            End If
            If ar.stx > 0 Then
                If t.exz = 1 Then
                    w &= "|\Tax\" & t.ext & ar.stx.ToString("N") & vbNewLine
                Else
                    w &= "|\Tax\" & t.ext & ar.stx.ToString("N") & "  " & t.exc & (ar.stx * t.exz).ToString("N") & vbNewLine
                End If
            End If
            ' Total follows the same rule. For example, amt 10, stx 0.70 and exz 2 give 10.70 and
            ' 21.40.
            If t.exz = 1 Then
                w &= "|\Total\" & t.ext & (ar.amt + ar.stx).ToString("N") & vbNewLine
            Else
                w &= "|\Total\" & t.ext & (ar.amt + ar.stx).ToString("N") & "  " & t.exc & ((ar.amt + ar.stx) * t.exz).ToString("N") & vbNewLine
            End If
            w &= "______________________________________" & vbNewLine
            w &= "|\Ser#\" & r.ser & vbNewLine
            w &= "|\Status\" & r.exm & vbNewLine
            Clipboard.SetText(w)
        Catch ex As Exception
            w = ex.Message
        End Try
        ' Printer-name or Print exceptions fall back to ManualTicket(r). Drawing errors are
        ' handled inside Doc_PrintTicket instead.
        Try
            doc.PrinterSettings.PrinterName = Ticket.Printer
            doc.Print()
        Catch
            ManualTicket(r)
        End Try
        doc.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintTicket
    End Sub
    ''' <summary>
    ''' Lays out the bet ticket in points, centred on x = 100. Errors are caught here and raise
    ''' PRINT TICKET ERROR. They do not reach the manual-ticket Catch in PrintBetTicket.
    ''' </summary>
    Private Sub Doc_PrintTicket(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim ny As Integer = 0
        Dim textToPrint As String
        Dim textSize, weSize As SizeF
        Dim currentHeight As Single = 0
        ' ym records the y of the Bet row, so the right-hand t.exz column can be drawn beside Bet,
        ' Tax and Total after the left column is finished.
        Dim ym As Single = 0
        Dim bt As String = String.Empty
        Dim wt1 As String = String.Empty
        Try
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                ' This handler does not reload the logo. It draws whatever Ticket.Logo holds and
                ' starts the header below the logo's full height, or at 40 without one.
                If Ticket.Logo Is Nothing Then
                    currentHeight = 40
                Else
                    .DrawImage(Ticket.Logo, 0, 0)
                    currentHeight = Ticket.Logo.Height
                End If
                textToPrint = Ticket.row0
                textSize = .MeasureString(textToPrint, f10b)
                If (textSize.Width > 0) Then
                    textSize = .MeasureString(textToPrint, f10b)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f10b, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row1
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row2
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row3
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row4
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row5
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row6
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row7
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row8
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row9
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If

                ' Adds the last header row's height plus 20 as a gap before the track name.
                currentHeight += textSize.Height + 20
                textToPrint = ar.trk.ToUpper
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                textToPrint = Now.ToString("MM-dd-yyyy hh:mm")
                If cmy = "ATR" Then
                    textToPrint = Now.ToString("dd-MM-yyyy hh:mm")
                End If
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                If ar.sig = "A" Then textToPrint = "Afternoon" Else textToPrint = "Evening"
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                textToPrint = "RACE " & ar.rac.ToString
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                textToPrint = ar.tpl
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                If cmy = "ATR" Then
                    If ar.prm = "KEY" Then
                        textToPrint = "SELECTIONS "
                    ElseIf ar.prm = "BOX" Then
                        textToPrint = "COMBINATION "
                    Else
                        textToPrint = ""
                    End If
                    If textToPrint <> "" Then
                        currentHeight += textSize.Height + 2
                        textSize = .MeasureString(textToPrint, f10)
                        .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                    End If

                    textToPrint = ar.txt.Replace(",WT,", "/").Replace("BX,", "")
                Else
                    textToPrint = ar.prm & " " & ar.txt.Replace(",WT,", "/")
                End If
                ' Same 40-character wrap as the W2G page. Each chunk is centred on x = 100 and
                ' spaced by the height of the line before it.
                ny = textToPrint.Length
                Do
                    If ny > 40 Then
                        bt = textToPrint.Substring(0, 40)
                        textToPrint = textToPrint.Substring(40)
                        ny = textToPrint.Length
                    Else
                        bt = textToPrint
                        textToPrint = ""
                        ny = 0
                    End If
                    currentHeight += textSize.Height + 2
                    textSize = .MeasureString(bt, f10)
                    .DrawString(bt, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                Loop While ny > 0

                currentHeight += textSize.Height + 2
                textToPrint = ar.cnt.ToString & " @ " & ar.dol.ToString("N") & " units"
                textSize = .MeasureString(textToPrint, f12)
                .DrawString(textToPrint, f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)


                currentHeight += textSize.Height + 2
                ' The y of the first amount row, shared by the Bet row here and by the second
                ' column at x = 200.
                ym = currentHeight

                textToPrint = "Bet"
                textSize = .MeasureString(textToPrint, f14)
                ' Labels are right-aligned against x = 45 and amounts against x = 115, with t.ext
                ' drawn just left of the amount. For example, a 40-wide amount starts at 75, and
                ' an 8-wide t.ext starts at 67.
                .DrawString(textToPrint, f14, Brushes.Black, 45 - textSize.Width, currentHeight)

                textToPrint = ar.amt.ToString("N")
                weSize = .MeasureString(textToPrint, f14)
                .DrawString(textToPrint, f14, Brushes.Black, 115 - weSize.Width, currentHeight)

                textToPrint = t.ext
                textSize = .MeasureString(textToPrint, f10)
                .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)

                ' Amount rows advance by the height of the f14 Bet amount, so Tax and Total keep
                ' the same spacing.
                currentHeight += weSize.Height + 2

                If ar.stx > 0 Then
                    textToPrint = "Tax"
                    textSize = .MeasureString(textToPrint, f14)
                    .DrawString(textToPrint, f14, Brushes.Black, 45 - textSize.Width, currentHeight)

                    textToPrint = ar.stx.ToString("N")
                    textSize = .MeasureString(textToPrint, f14)
                    .DrawString(textToPrint, f14, Brushes.Black, 115 - textSize.Width, currentHeight)

                    ' Tax and Total place t.ext using weSize, the Bet amount's width, so the
                    ' prefix sits where it sits on the Bet row.
                    textToPrint = t.ext
                    textSize = .MeasureString(textToPrint, f10)
                    .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)

                    currentHeight += weSize.Height + 2
                End If

                textToPrint = "Total"
                textSize = .MeasureString(textToPrint, f14)
                .DrawString(textToPrint, f14, Brushes.Black, 45 - textSize.Width, currentHeight)

                textToPrint = (ar.amt + ar.stx).ToString("N")
                textSize = .MeasureString(textToPrint, f14)
                .DrawString(textToPrint, f14, Brushes.Black, 115 - textSize.Width, currentHeight)

                textToPrint = t.ext
                textSize = .MeasureString(textToPrint, f10)
                .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)

                currentHeight += weSize.Height + 2

                ' When t.exz is not 1, the converted figures are right-aligned against x = 200
                ' starting at ym: Bet * exz, then Tax * exz if stx is positive, then Total * exz.
                ' For example, amt 10, stx 0 and exz 2 put 20.00 beside Bet and 20.00 beside
                ' Total.
                If t.exz <> 1 Then

                    wt1 = (t.exz * ar.amt).ToString("N")
                    weSize = .MeasureString(wt1, f14)
                    .DrawString(wt1, f14, Brushes.Black, 200 - weSize.Width, ym)

                    wt1 = t.exc
                    textSize = .MeasureString(wt1, f10)
                    .DrawString(wt1, f10, Brushes.Black, 200 - weSize.Width - textSize.Width, ym)

                    ym += weSize.Height + 2

                    If ar.stx > 0 Then
                        wt1 = (ar.stx * t.exz).ToString("N")
                        textSize = .MeasureString(wt1, f14)
                        .DrawString(wt1, f14, Brushes.Black, 200 - textSize.Width, ym)


                        textToPrint = t.exc
                        textSize = .MeasureString(textToPrint, f10)
                        ' t.exc on the tax and total rows is placed using the width of the
                        ' converted bet figure measured above.
                        .DrawString(textToPrint, f10, Brushes.Black, 200 - weSize.Width - textSize.Width, ym)

                        ym += weSize.Height + 2

                    End If
                    wt1 = ((ar.amt + ar.stx) * t.exz).ToString("N")
                    textSize = .MeasureString(wt1, f14)
                    .DrawString(wt1, f14, Brushes.Black, 200 - textSize.Width, ym)

                    wt1 = t.exc
                    textSize = .MeasureString(wt1, f10)
                    .DrawString(wt1, f10, Brushes.Black, 200 - weSize.Width - textSize.Width, ym)

                End If

                ' In voucher mode a centred Balance row follows the amounts.
                If inVoucherMode = True Then
                    textToPrint = "Balance " & t.ext & ar.bal.ToString("N")
                    textSize = .MeasureString(textToPrint, f14)
                    currentHeight += textSize.Height + 2
                    .DrawString(textToPrint, f14, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If

                textToPrint = ar.ser
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight)

                textToPrint = "*******************************"
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight + 60)

                ' The customer id is drawn at the current height without advancing it, above the
                ' stars that were drawn 60 lower.
                If inVoucherMode = True Then
                    textToPrint = "Customer Id " & ar.cid.ToString
                    textSize = .MeasureString(textToPrint, f10)
                    .DrawString(textToPrint, f14, Brushes.Black, 10, currentHeight)
                Else
                    textToPrint = ar.ser
                    Dim barc As Image = GenerateBarCode(textToPrint)
                    ' A missing barcode image triggers the manual ticket from inside the handler.
                    ' The rest of the page has already been drawn.
                    If barc Is Nothing Then
                        ManualTicket(ar)
                    Else
                        .DrawImage(barc, 10, currentHeight, 185, 30)
                    End If
                End If

            End With
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT TICKET ERROR", errorMessageDelaySeconds)

        End Try
    End Sub
    ''' <summary>
    ''' Unlike PrintBetTicket, this method has no Try around the printer name or Print, so those
    ''' exceptions reach the caller. c is copied to iCancel for the handler.
    ''' </summary>
    Public Sub PrintReceipt(ByVal b As transactioninfo, ByVal c As Boolean)
        Cursor.Current = Cursors.WaitCursor
        doc = New PrintDocument
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintReceipt
        doc.PrinterSettings.PrinterName = Ticket.Printer
        ' True makes Total Pay rfd + stx; false makes it rfd + pay.
        iCancel = c
        br = b
        doc.Print()
        doc.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintReceipt
    End Sub
    ''' <summary>
    ''' Draws a two-column receipt for br. Labels sit at x = 10 and values at x = 80, or are
    ''' right-aligned at x = 115 for money with t.ext just before them.
    ''' </summary>
    Private Sub Doc_PrintReceipt(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim textToPrint As String
        Dim textSize, weSize As SizeF
        Dim currentHeight As Single = 0
        Try
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                If Ticket.Logo Is Nothing Then
                    currentHeight = 40
                Else
                    .DrawImage(Ticket.Logo, 0, 0)
                    currentHeight = Ticket.Logo.Height
                End If
                textToPrint = Ticket.row0
                textSize = .MeasureString(textToPrint, f10b)
                If (textSize.Width > 0) Then
                    textSize = .MeasureString(textToPrint, f10b)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f10b, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row1
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row2
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row3
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row4
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row5
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row6
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row7
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row8
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row9
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                ' A gap of the last header row's height plus 25 before the first receipt row.
                currentHeight += textSize.Height + 25

                textSize = .MeasureString("Serial#", f10)
                ' The serial row is drawn at the gap position without adding its own height first.
                ' The Date row below advances from it.
                .DrawString("Serial#", f12, Brushes.Black, 10, currentHeight)

                .DrawString(br.ser, f10, Brushes.Black, 80, currentHeight)

                textSize = .MeasureString("Date", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Date", f12, Brushes.Black, 10, currentHeight)


                textToPrint = Now.ToString("MM-dd-yyyy hh:mm")
                If cmy = "ATR" Then
                    textToPrint = Now.ToString("dd-MM-yyyy hh:mm")
                End If
                .DrawString(textToPrint, f12, Brushes.Black, 80, currentHeight)


                textSize = .MeasureString("Issued By", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Issued By", f12, Brushes.Black, 10, currentHeight)

                .DrawString(br.ven, f12, Brushes.Black, 80, currentHeight)

                textSize = .MeasureString("Submit To", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Submit To", f12, Brushes.Black, 10, currentHeight)

                .DrawString(t.ven, f12, Brushes.Black, 80, currentHeight)

                ' The second Submit To row carries today's date, yyyy-MM-dd or dd-MM-yyyy when cmy
                ' is "ATR". The Submit At row then carries the time.
                textSize = .MeasureString("Submit To", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Submit To", f12, Brushes.Black, 10, currentHeight)

                textToPrint = Now.ToString("yyyy-MM-dd")
                If cmy = "ATR" Then
                    textToPrint = Now.ToString("dd-MM-yyyy")
                End If
                .DrawString(textToPrint, f12, Brushes.Black, 80, currentHeight)

                textSize = .MeasureString("Submit At", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Submit At", f12, Brushes.Black, 10, currentHeight)

                .DrawString(Now.ToString("hh:mm"), f12, Brushes.Black, 80, currentHeight)

                textSize = .MeasureString("Refund", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Refund", f12, Brushes.Black, 10, currentHeight)

                ' Money rows are right-aligned at x = 115. weSize is remeasured per row, so each
                ' t.ext hugs its own amount here.
                textToPrint = br.rfd.ToString("N")
                weSize = .MeasureString(textToPrint, f12)
                .DrawString(textToPrint, f12, Brushes.Black, 115 - weSize.Width, currentHeight)

                textToPrint = t.ext
                textSize = .MeasureString(textToPrint, f10)
                .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)

                textSize = .MeasureString("Payout", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Payout", f12, Brushes.Black, 10, currentHeight)

                textToPrint = br.pay.ToString("N")
                weSize = .MeasureString(textToPrint, f12)
                .DrawString(textToPrint, f12, Brushes.Black, 115 - weSize.Width, currentHeight)

                textToPrint = t.ext
                textSize = .MeasureString(textToPrint, f10)
                .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)
                ' At most one tax row is printed. A positive wtx wins, and the sales tax row
                ' appears only when wtx is not positive.
                If br.wtx > 0 Then
                    textSize = .MeasureString("Win Tax", f12)
                    currentHeight += textSize.Height + 2
                    .DrawString("Win Tax", f12, Brushes.Black, 10, currentHeight)

                    textToPrint = br.wtx.ToString("N")
                    weSize = .MeasureString(textToPrint, f12)
                    .DrawString(textToPrint, f12, Brushes.Black, 115 - weSize.Width, currentHeight)

                    textToPrint = t.ext
                    textSize = .MeasureString(textToPrint, f10)
                    .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)

                ElseIf br.stx > 0 Then
                    textSize = .MeasureString("Sales Tax", f12)
                    currentHeight += textSize.Height + 2
                    .DrawString("Sales Tax", f12, Brushes.Black, 10, currentHeight)

                    textToPrint = br.stx.ToString("N")
                    weSize = .MeasureString(textToPrint, f12)
                    .DrawString(textToPrint, f12, Brushes.Black, 115 - weSize.Width, currentHeight)

                    textToPrint = t.ext
                    textSize = .MeasureString(textToPrint, f10)
                    .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)
                End If


                textSize = .MeasureString("Total Pay", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Total Pay", f12, Brushes.Black, 10, currentHeight)

                ' For example, a cancel with rfd 5 and stx 0.35 prints 5.35, and a payout with rfd
                ' 0 and pay 42 prints 42.00. wtx is shown above but is not part of either sum.
                If iCancel Then
                    textToPrint = (br.rfd + br.stx).ToString("N")
                    weSize = .MeasureString(textToPrint, f12)
                    .DrawString(textToPrint, f12, Brushes.Black, 115 - weSize.Width, currentHeight)
                Else
                    textToPrint = (br.rfd + br.pay).ToString("N")
                    weSize = .MeasureString(textToPrint, f12)
                    .DrawString(textToPrint, f12, Brushes.Black, 115 - weSize.Width, currentHeight)
                End If

                textToPrint = t.ext
                textSize = .MeasureString(textToPrint, f10)
                .DrawString(textToPrint, f10, Brushes.Black, 115 - weSize.Width - textSize.Width, currentHeight)

                textSize = .MeasureString("Status", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Status", f12, Brushes.Black, 10, currentHeight)

                textToPrint = br.sts
                .DrawString(textToPrint, f12, Brushes.Black, 80, currentHeight)


                ' The closing stars are drawn 20 below the last advanced height.
                textSize = .MeasureString("*******************************", f10)
                currentHeight += textSize.Height + 2
                .DrawString("*******************************", f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight + 20)

            End With
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT RECEIPT ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
    ''' <summary>
    ''' Errors from the printer name or Print are caught and ignored here. The ManualTicketVoucher
    ''' fallback runs only from the handler when the barcode fails.
    ''' </summary>
    Public Sub PrintVoucher(ByVal v As Voucher)
        Cursor.Current = Cursors.WaitCursor
        doc = New PrintDocument
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintVoucher
        vr = v
        Try
            doc.PrinterSettings.PrinterName = Ticket.Printer
            doc.Print()
        Catch
        End Try
        doc.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintVoucher
    End Sub
    ''' <summary>
    ''' Draws a voucher: header, organization, group, venue, date, time, user, pin, terminal and
    ''' deposit rows, then a barcode and its text line.
    ''' </summary>
    Private Sub Doc_PrintVoucher(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim textToPrint As String = String.Empty
        Dim textSize As SizeF
        ' currentHeight is an integer here, so each Single sum is rounded on assignment. For
        ' example, 40 + 13.8 + 2 = 55.8 is stored as 56.
        Dim currentHeight As Int32 = 0
        Dim barc As Bitmap
        Try
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                If Ticket.Logo Is Nothing Then
                    currentHeight = 40
                Else
                    .DrawImage(Ticket.Logo, 0, 0)
                    currentHeight = Ticket.Logo.Height
                End If
                textToPrint = Ticket.row0
                textSize = .MeasureString(textToPrint, f10b)
                If (textSize.Width > 0) Then
                    textSize = .MeasureString(textToPrint, f10b)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f10b, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row1
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row2
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row3
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row4
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row5
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row6
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row7
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row8
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row9
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If

                ' Labels at x = 10 and values at x = 90. Each row advances by the label's measured
                ' height plus 2.
                textToPrint = "Organization"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)
                .DrawString(t.org.ToUpper, f12, Brushes.Black, 90, currentHeight)

                textToPrint = "Group"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)
                .DrawString(t.grp.ToUpper, f12, Brushes.Black, 90, currentHeight)

                textToPrint = "Venue"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)
                .DrawString(t.ven.ToUpper, f12, Brushes.Black, 90, currentHeight)


                textToPrint = "Date"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)

                ' The issue date comes from vr.sdt as yyyy-MM-dd, or dd-MM-yyyy when cmy is "ATR".
                ' The time row uses the 12-hour hh.
                textToPrint = vr.sdt.ToString("yyyy-MM-dd")
                If cmy = "ATR" Then textToPrint = vr.sdt.ToString("dd-MM-yyyy")
                .DrawString(textToPrint, f12, Brushes.Black, 90, currentHeight)

                textToPrint = "Time"
                textSize = .MeasureString(textToPrint, f12)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)
                textToPrint = vr.sdt.ToString("hh:mm")
                .DrawString(textToPrint, f12, Brushes.Black, 90, currentHeight)


                ' User, Pin and Terminal use f14, so these rows are taller than the f12 rows
                ' above.
                textToPrint = "User"
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 10, currentHeight)
                .DrawString(vr.acc, f14, Brushes.Black, 90, currentHeight)

                textToPrint = "Pin"
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 10, currentHeight)
                .DrawString(vr.pin, f14, Brushes.Black, 90, currentHeight)

                textToPrint = "Terminal"
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 10, currentHeight)
                .DrawString(vr.ven, f14, Brushes.Black, 90, currentHeight)


                textToPrint = "Deposit"
                textSize = .MeasureString(textToPrint, f14)
                currentHeight += textSize.Height + 2
                .DrawString(textToPrint, f14, Brushes.Black, 10, currentHeight)
                ' "0.00" gives two decimals without group separators. For example, 1234.5 prints
                ' as 1234.50, unlike the "N" format used on tickets.
                .DrawString(t.exc & vr.amt.ToString("0.00"), f14, Brushes.Black, 90, currentHeight)


                textToPrint = "*******************************"
                textSize = .MeasureString(textToPrint, f10)
                currentHeight += textSize.Height + 2
                ' The stars are drawn 60 lower, and currentHeight moves only by their height plus
                ' 2. The 30-point barcode drawn at currentHeight therefore sits between the last
                ' row and the stars.
                .DrawString(textToPrint, f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight + 60)

                ' The barcode encodes "v " with a space, while the text line below has none. For
                ' example, vid 12 and cid 345 give "v 12 345" in the bars and "v12 345" as text.
                textToPrint = "v " & vr.vid.ToString & " " & vr.cid.ToString
                barc = CType(GenerateBarCode(textToPrint), Bitmap)
                If Not IsNothing(barc) Then
                    .DrawImage(barc, 12, currentHeight, 185, 30)
                Else
                    ManualTicketVoucher(vr)
                End If

                textToPrint = "v" & vr.vid.ToString & " " & vr.cid.ToString
                textSize = .MeasureString(textToPrint, f12)
                ' The text goes one text height plus 15 below the barcode top. For example, a
                ' height of 18 puts it 33 down, just clear of the 30-point barcode.
                currentHeight += textSize.Height + 15
                .DrawString(textToPrint, f12, Brushes.Black, 10, currentHeight)


            End With
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT VOUCHER ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' No Try surrounds the printer name or Print, so failures reach the caller.
    ''' </summary>
    Public Sub PrintVoucherReceipt(ByVal v As Voucher)
        Cursor.Current = Cursors.WaitCursor
        doc = New PrintDocument
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintVoucherReceipt
        doc.PrinterSettings.PrinterName = Ticket.Printer
        vr = v
        doc.Print()
        doc.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintVoucherReceipt
    End Sub
    ''' <summary>
    ''' Draws the voucher receipt for vr: a centred title, then label and value rows at x = 10 and x
    ''' = 90 for voucher, terminal, venue, issuer, issue date and time, casher, cash date and time,
    ''' paid amount and status.
    ''' </summary>
    Private Sub Doc_PrintVoucherReceipt(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim bt As String = String.Empty
        Dim textToPrint As String
        Dim textSize As SizeF
        Dim currentHeight As Single = 0
        Try
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                If Ticket.Logo Is Nothing Then
                    currentHeight = 40
                Else
                    .DrawImage(Ticket.Logo, 0, 0)
                    currentHeight = Ticket.Logo.Height
                End If

                textToPrint = Ticket.row0
                textSize = .MeasureString(textToPrint, f10b)
                If (textSize.Width > 0) Then
                    textSize = .MeasureString(textToPrint, f10b)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f10b, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row1
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row2
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row3
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row4
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row5
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row6
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row7
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row8
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If
                If (textSize.Width > 0) Then
                    textToPrint = Ticket.row9
                    textSize = .MeasureString(textToPrint, f08)
                    currentHeight += textSize.Height + 2
                    e.Graphics.DrawString(textToPrint, f08, Brushes.Black, 100 - textSize.Width / 2, currentHeight)
                End If

                ' Rows below advance by the measured height of the value string plus 2. The value
                ' and its label share the f12 font, so spacing matches the label rows.
                textSize = .MeasureString("VOUCHER RECEIPT", f12)
                currentHeight += textSize.Height + 2
                .DrawString("VOUCHER RECEIPT", f12, Brushes.Black, 100 - textSize.Width / 2, currentHeight)


                textSize = .MeasureString(vr.cid.ToString, f12)
                currentHeight += textSize.Height + 2
                .DrawString("Voucher", f12, Brushes.Black, 10, currentHeight)

                .DrawString(vr.cid.ToString, f12, Brushes.Black, 90, currentHeight)

                textSize = .MeasureString(vr.vid.ToString, f12)
                currentHeight += textSize.Height + 2
                .DrawString("Terminal", f12, Brushes.Black, 10, currentHeight)

                .DrawString(vr.vid.ToString, f12, Brushes.Black, 90, currentHeight)

                ' The venue row has a value at x = 90 but no label.
                textSize = .MeasureString(vr.ven.ToString, f12)
                currentHeight += textSize.Height + 2
                .DrawString(vr.ven, f12, Brushes.Black, 90, currentHeight)


                textSize = .MeasureString(vr.lid.ToString, f12)
                currentHeight += textSize.Height + 2
                .DrawString("Issued By", f12, Brushes.Black, 10, currentHeight)

                .DrawString(vr.lid.ToString, f12, Brushes.Black, 90, currentHeight)

                ' CStr followed by Date.Parse round-trips through the current culture's date
                ' format. A value that does not parse throws, and the Catch ends the page with
                ' PRINT VOUCHER RECEIPT ERROR.
                Dim d As Date = Date.Parse(CStr(vr.sdt))

                textSize = .MeasureString("Issued", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Issued", f12, Brushes.Black, 10, currentHeight)

                bt = vr.sdt.ToString("yyyy-MM-dd")
                If cmy = "ATR" Then bt = vr.sdt.ToString("dd-MM-yyyy")
                .DrawString(bt, f12, Brushes.Black, 90, currentHeight)

                textSize = .MeasureString("Time", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Time", f12, Brushes.Black, 10, currentHeight)

                bt = vr.sdt.ToString("hh:mm")
                .DrawString(bt, f12, Brushes.Black, 90, currentHeight)
                textSize = .MeasureString(CStr(vr.ldx), f12)
                currentHeight += textSize.Height + 2
                .DrawString("Cashed By", f12, Brushes.Black, 10, currentHeight)

                .DrawString(CStr(vr.ldx), f12, Brushes.Black, 90, currentHeight)

                ' The cashed date and time come from vr.edt and print with the culture's short
                ' formats, while the issued rows use fixed patterns.
                d = Date.Parse(CStr(vr.edt))

                textSize = .MeasureString("Cashed", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Cashed", f12, Brushes.Black, 10, currentHeight)

                .DrawString(d.ToShortDateString, f12, Brushes.Black, 90, currentHeight)

                textSize = .MeasureString("Time", f12)
                currentHeight += textSize.Height + 2
                .DrawString("Time", f12, Brushes.Black, 10, currentHeight)

                .DrawString(d.ToShortTimeString, f12, Brushes.Black, 90, currentHeight)

                textSize = .MeasureString(CStr(vr.pay), f12)
                currentHeight += textSize.Height + 2
                .DrawString("Paid", f12, Brushes.Black, 10, currentHeight)

                ' The paid amount uses the same "0.00" format as the voucher deposit, prefixed by
                ' t.exc.
                .DrawString(t.exc & vr.pay.ToString("0.00"), f12, Brushes.Black, 90, currentHeight)


                textSize = .MeasureString(vr.exm, f12)
                currentHeight += textSize.Height + 2
                .DrawString("Status", f12, Brushes.Black, 10, currentHeight)

                .DrawString(vr.exm, f12, Brushes.Black, 90, currentHeight)

                textSize = .MeasureString("*******************************", f10)
                currentHeight += textSize.Height + 2
                .DrawString("*******************************", f10, Brushes.Black, 100 - textSize.Width / 2, currentHeight + 20)

            End With
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT VOUCHER RECEIPT ERROR", errorMessageDelaySeconds)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a barcode image with the Neodynamic BarcodeProfessional component for s. On any
    ''' exception it raises GENERATE BARCODE ERROR and returns Nothing. Callers test for Nothing to
    ''' choose the manual-ticket fallback.
    ''' </summary>
    Private Function GenerateBarCode(ByVal s As String) As Image
        Dim b As Image = Nothing
        Try
            Dim barCode As New Neodynamic.SDK.Barcode.BarcodeProfessional()
            barCode.Symbology = CType(5, Neodynamic.SDK.Barcode.Symbology)
            barCode.Code = s
            ' Only the bars are rendered. Callers that want readable text draw it separately, as
            ' the voucher page does.
            barCode.DisplayCode = False
            b = barCode.GetBarcodeImage()
        Catch ex As Exception
            RaiseEvent displayMessage("GENERATE BARCODE ERROR", errorMessageDelaySeconds)
        End Try
        Return b
    End Function
    ''' <summary>
    ''' The pieces are joined without vbNewLine; the |\ markers separate the fields. The return of
    ''' Qa.Answer is stored in ans.
    ''' </summary>
    Private Sub ManualTicketVoucher(ByVal v As Voucher)
        Dim w As String
        w = "|\PRINT ERROR:Voucher NEEDED"
        w &= "|\Date\" & dat
        ans = Qa.Answer(w, Qax.Presets.onlyOK, "", 10, 10, 408, 496)
    End Sub
    ''' <summary>
    ''' Reads only tr.trx(0), so trx must contain at least one entry. The fields go into the same
    ''' |\Label\value string passed to Qa.Answer.
    ''' </summary>
    Private Sub ManualTicketW2G(ByVal tr As Transactions)
        Dim w As String = String.Empty
        w = "|\PRINT ERROR:W2G NEEDED"
        w &= "|\Track\" & tr.trx(0).trk
        w &= "|\Date\" & dat
        w &= "|\Performance\" & tr.trx(0).sig
        w &= "|\Race\" & tr.trx(0).rac.ToString
        w &= "|\Gross winnings\" & t.exc & tr.trx(0).amt.ToString("N")
        w &= "|\Pool\" & Tps2Tpl(tr.trx(0).tps)
        w &= "|\#Bets\" & CStr(tr.trx(0).cnt)
        w &= "|\@Unit\" & t.exc & tr.trx(0).dol.ToString("N")
        w &= "|\Wager\" & tr.trx(0).txt
        w &= "|\Time Cashed\" & tr.trx(0).ctm
        w &= "|\Serial number\" & tr.trx(0).ser
        w &= "|\Status\" & tr.trx(0).sts


        ans = Qa.Answer(w, Qax.Presets.onlyOK, "", 10, 10, 408, 496)
    End Sub
    ''' <summary>
    ''' Builds the manual-ticket text from r when a print or barcode fails. Unlike the clipboard
    ''' text in PrintBetTicket, it has no line breaks apart from the one after the tax row.
    ''' </summary>
    Private Sub ManualTicket(ByVal r As BetReply)
        Dim w As String
        w = "|\PRINT ERROR:TICKET NEEDED"
        w &= "|\Trak\" & r.trk
        w &= "|\Date\" & dat
        w &= "|\Perf\" & r.sig
        w &= "|\Race\" & r.rac.ToString
        w &= "|\Pool\" & Tps2Tpl(r.tps)
        w &= "|\Post\" & r.prm & " " & r.txt
        w &= "|\Bets\" & CStr(r.cnt)
        w &= "|\Unit\" & t.exc & r.dol.ToString("N")
        w &= "______________________________________"
        If r.stx > 0 Then w &= "|\Tax\" & t.exc & r.stx.ToString("N") & vbNewLine

        ' The total is recomputed as cnt * dol + stx rather than read from amt. For example, 3
        ' bets at 2.00 with stx 0.42 give 6.42.
        w &= "|\Total\" & t.exc & (r.cnt * r.dol + r.stx).ToString("N")
        w &= "______________________________________"
        w &= "|\Ser#\" & r.ser
        w &= "|\Status\" & r.exm

        ans = Qa.Answer(w, Qax.Presets.onlyOK, "", 10, 10, 408, 496)
    End Sub
    ''' <summary>
    ''' Shows a modal preview of d. ShowDialog renders by calling d's PrintPage handler and blocks
    ''' until the user closes it, so callers can dispose d right afterwards.
    ''' </summary>
    Public Sub showPreview(ByVal d As PrintDocument)
        Cursor.Current = Cursors.Default
        pvd = New PrintPreviewDialog
        pvd.Document = d
        pvd.Top = 10
        pvd.Width = 1200
        pvd.Height = 900
        pvd.StartPosition = FormStartPosition.CenterParent
        pvd.WindowState = FormWindowState.Normal
        pvd.PrintPreviewControl.BackColor = Color.Black
        ' Zoom 1 shows the page at 100 percent.
        pvd.PrintPreviewControl.Zoom = 1
        pvd.ShowDialog()
    End Sub
    ''' <summary>
    ''' Shows the register file as a paged report in a preview rather than printing it directly. For
    ''' example, 165 lines at 80 per page give MaxPage = Ceiling(2.0625) = 3. After the preview
    ''' closes, the document and dialog are disposed and PrintVarsReset clears paging and totals.
    ''' </summary>
    Public Sub PrintCashRegister()
        Cursor.Current = Cursors.WaitCursor
        doc = New PrintDocument
        pvd = New PrintPreviewDialog
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintCashRegister
        ' A missing file and an empty file both skip the preview, but still reach the disposal and
        ' reset below.
        If Not File.Exists(AppPath & "\cash\cashRegister.txt") Then
            ans = Qa.Answer("NO REGISTER FOUND!", Qax.Presets.onlyOK, "", 10, 10, 408, 496)
        Else
            aList = File.ReadAllLines(AppPath & "\cash\cashRegister.txt")
            MaxItem = aList.Length
            If MaxItem = 0 Then
                ans = Qa.Answer("REGISTER IS EMPTY!", Qax.Presets.onlyOK, "", 10, 10, 408, 496)
            Else
                ItemCount = 80
                MaxPage = CInt(Math.Ceiling(MaxItem / ItemCount))
                Page = 0
                ' StartItem begins at -80, so the handler's first += ItemCount lands on index 0.
                StartItem = ItemCount * -1
                showPreview(doc)
            End If
        End If
        ' Runs after ShowDialog has returned, so the preview no longer uses doc.
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintCashRegister

    End Sub
    ''' <summary>
    ''' Draws one report page per call. It raises Page, moves StartItem by ItemCount and clamps
    ''' EndItem to the last index; for 165 lines the pages cover 0-79, 80-159 and 160-164. After the
    ''' last page it resets Page and StartItem, so a later render from the preview starts again at
    ''' page 1.
    ''' </summary>
    Private Sub Doc_PrintCashRegister(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Try
            If Page < MaxPage Then
                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1
                If EndItem >= MaxItem Then EndItem = MaxItem - 1

                Dim ii As Int32
                Dim xm As Single = 0
                Dim ym As Single = 0
                Dim s As String = String.Empty
                ' The header uses t.cmy, printed as "PGG" when it is "PLE", plus t.org, t.grp and
                ' t.ven, with empty values printed as "none".
                Dim b As String = t.cmy
                Dim o As String = t.org
                Dim g As String = t.grp
                Dim v As String = t.ven

                If b = "PLE" Then b = "PGG"
                If o = "" Then o = "none"
                If g = "" Then g = "none"
                If v = "" Then v = "none"


                ' On a printer, Display units are 1/100 inch, so the 800-unit rule is 8 inches
                ' wide.
                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics
                    .DrawString("CASH REGISTER REPORT", f12b, Brushes.Black, 50, 10)
                    s = "Page: " & Page.ToString
                    .DrawString(s, f12b, Brushes.Black, 700, 10)

                    s = "COMMUNITY:-"
                    .DrawString(s, f12b, Brushes.Black, 50, 70)
                    s = "ORGANIZATION:-"
                    .DrawString(s, f12b, Brushes.Black, 50, 90)
                    s = "GROUP:-"
                    .DrawString(s, f12b, Brushes.Black, 400, 70)
                    s = "VENUE:-"
                    .DrawString(s, f12b, Brushes.Black, 400, 90)

                    .DrawString(b, f12b, Brushes.Black, 220, 70)
                    .DrawString(o, f12b, Brushes.Black, 220, 90)
                    .DrawString(g, f12b, Brushes.Black, 500, 70)
                    .DrawString(v, f12b, Brushes.Black, 500, 90)

                    ym = 120
                    ' Date, Time and Serial#/Mode are left-aligned at 0, 65 and 105. The six money
                    ' columns are right-aligned at 290 to 790 in steps of 100 by subtracting the
                    ' measured width.
                    xm = 0
                    s = "Date"
                    Dim sizeString As SizeF = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm, ym)
                    s = "Time"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 65, ym)
                    s = "Serial#/Mode"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 105, ym)
                    s = "Cash In"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 290 - sizeString.Width, ym)
                    s = "Sales Tax"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 390 - sizeString.Width, ym)
                    s = "Cash Out"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 490 - sizeString.Width, ym)
                    s = "Win Tax"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 590 - sizeString.Width, ym)
                    s = "Refunded"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 690 - sizeString.Width, ym)
                    s = "Refund Tax"
                    sizeString = .MeasureString(s, f07)
                    e.Graphics.DrawString(s, f07, Brushes.Black, xm + 790 - sizeString.Width, ym)

                    ' ym moves below the heading to draw the rule and then back up by one heading
                    ' height. The first data row, which adds f08's height plus 2 before drawing,
                    ' therefore lands just under the rule.
                    ym += f07.Height + 2
                    e.Graphics.DrawLine(Pens.Black, xm, ym, xm + 800, ym)
                    ym -= f07.Height
                    For ii = StartItem To EndItem
                        ym += f08.Height + 2
                        ' Fields are comma-separated: date, time, serial or mode, then the amounts
                        ' in a(3) to a(8). Lines with fewer than 8 fields are skipped, without
                        ' drawing or adding to totals.
                        Dim a() As String = aList(ii).Split(CChar(","))
                        If a.Length < 8 Then Continue For
                        ' For cmy "ATR" the date is parsed with the current culture and shown
                        ' day-first. A field that does not parse throws, and the Catch ends the
                        ' job.
                        If cmy = "ATR" Then a(0) = Date.Parse(a(0)).ToString("dd-MM-yyyy")
                        sizeString = .MeasureString(a(0), f08)

                        e.Graphics.DrawString(a(0), f08, Brushes.Black, xm, ym)
                        sizeString = .MeasureString(a(1), f08)

                        e.Graphics.DrawString(a(1), f08, Brushes.Black, xm + 65, ym)
                        ' Withdrawl and Deposit rows show the mode text. Longer serials have their
                        ' first five characters replaced. For example, "1234567890" shows as
                        ' "xxxxx67890", and serials of five characters or fewer show in full.
                        If a(2) = "Withdrawl" Or a(2) = "Deposit" Then
                            s = a(2)
                        Else
                            If a(2).Length > 5 Then
                                s = "xxxxx" & a(2).Substring(5)
                            Else
                                s = a(2)
                            End If
                        End If
                        sizeString = .MeasureString(s, f08)

                        e.Graphics.DrawString(s, f08, Brushes.Black, xm + 105, ym)
                        ' Values are right-aligned at the same x positions as the headings, with
                        ' a(3) at 290 through a(8) at 790.
                        sizeString = .MeasureString(a(3), f08)

                        e.Graphics.DrawString(a(3), f08, Brushes.Black, xm + 290 - sizeString.Width, ym)
                        sizeString = .MeasureString(a(4), f08)

                        e.Graphics.DrawString(a(4), f08, Brushes.Black, xm + 390 - sizeString.Width, ym)
                        sizeString = .MeasureString(a(5), f08)

                        e.Graphics.DrawString(a(5), f08, Brushes.Black, xm + 490 - sizeString.Width, ym)
                        sizeString = .MeasureString(a(6), f08)

                        e.Graphics.DrawString(a(6), f08, Brushes.Black, xm + 590 - sizeString.Width, ym)
                        sizeString = .MeasureString(a(7), f08)

                        e.Graphics.DrawString(a(7), f08, Brushes.Black, xm + 690 - sizeString.Width, ym)
                        sizeString = .MeasureString(a(8), f08)

                        e.Graphics.DrawString(a(8), f08, Brushes.Black, xm + 790 - sizeString.Width, ym)

                        tAmt += Convert.ToDouble(a(3))
                        tWtx += Convert.ToDouble(a(4))
                        tPay += Convert.ToDouble(a(5))
                        tStx += Convert.ToDouble(a(6))
                        tRfd += Convert.ToDouble(a(7))
                        tRtx += Convert.ToDouble(a(8))
                        ' The grand total row is drawn only when ii reaches the file's last line,
                        ' which is on the last page. It is not drawn if that last line was skipped
                        ' for having too few fields.
                        If ii = MaxItem - 1 Then
                            ym += f08.Height + 2
                            e.Graphics.DrawLine(Pens.Black, xm, ym, xm + 800, ym)
                            ym += 2

                            s = tAmt.ToString("N")
                            sizeString = .MeasureString(s, f08)
                            e.Graphics.DrawString(s, f08, Brushes.Black, xm + 290 - sizeString.Width, ym)
                            s = tWtx.ToString("N")
                            sizeString = .MeasureString(s, f08)
                            e.Graphics.DrawString(s, f08, Brushes.Black, xm + 390 - sizeString.Width, ym)

                            s = tPay.ToString("N")
                            sizeString = .MeasureString(s, f08)
                            e.Graphics.DrawString(s, f08, Brushes.Black, xm + 490 - sizeString.Width, ym)
                            s = tStx.ToString("N")
                            sizeString = .MeasureString(s, f08)
                            e.Graphics.DrawString(s, f08, Brushes.Black, xm + 590 - sizeString.Width, ym)
                            s = tRfd.ToString("N")
                            sizeString = .MeasureString(s, f08)
                            e.Graphics.DrawString(s, f08, Brushes.Black, xm + 690 - sizeString.Width, ym)
                            s = tRtx.ToString("N")
                            sizeString = .MeasureString(s, f08)
                            e.Graphics.DrawString(s, f08, Brushes.Black, xm + 790 - sizeString.Width, ym)
                        End If
                    Next ii
                End With
            End If
            If MaxPage > Page Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ' Resetting here lets a second render of the same document, such as printing from
                ' the preview, start again at the first page. The totals are not reset at this
                ' point.
                Page = 0
                StartItem = ItemCount * -1
            End If
        Catch ex As Exception
            e.HasMorePages = False
            RaiseEvent displayMessage("PRINT REGISTER ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the cash drawer summary directly to Ticket.Printer. e is stored for the End Shift row
    ''' and defaults to 0, which prints 0.00. Print failures are not caught here.
    ''' </summary>
    Public Sub PrintRegistrySummary(Optional ByVal e As Double = 0)
        Cursor.Current = Cursors.WaitCursor
        endShiftAmount = e
        doc = New PrintDocument
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintRegisterSummary
        doc.PrinterSettings.PrinterName = Ticket.Printer
        doc.Print()
        doc.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintRegisterSummary

    End Sub
    ''' <summary>
    ''' Reads the register file inside the handler and classifies each non-empty line by the first
    ''' character of a(2). R sets the float, with the last R line winning. D lines add to deposits
    ''' and W lines add to withdrawals. Any other line counts as a transaction, feeding begin/end
    ''' dates and the amount, tax, payout and refund sums. Option Compare Text lets lowercase
    ''' letters match too.
    ''' </summary>
    Private Sub Doc_PrintRegisterSummary(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim fs As String
        Dim f As String
        Dim sEndDate As DateTime
        Dim sBeginDate As DateTime
        Dim sEndTime As String
        Dim sBeginTime As String
        Dim sBeginAmount As Double = 0
        Dim sWetAmount As Double = 0
        Dim sEndAmount As Double = 0
        Dim sWetTax As Double = 0
        Dim sFloatAmount As Double = 0
        Dim sPayAmount As Double = 0
        Dim sRefundAmount As Double = 0
        Dim cnt As Integer = 0
        Dim s As String
        Dim ii As Int32
        Dim xm As Single = 0
        Dim ym As Single = 0
        Try
            ' When the file is missing, the handler exits after the Qa.Answer call without
            ' drawing. HasMorePages stays False, so the job ends with a single blank page.
            If Not File.Exists(AppPath & "\cash\cashRegister.txt") Then
                ans = Qa.Answer("Register IS Empty.!", Qax.Presets.onlyOK, "", 10, 10, 408, 496)
                Exit Sub
            End If
            ym = 0
            cnt = 0
            s = ""
            sWetAmount = 0
            sBeginAmount = 0
            sEndAmount = 0
            sFloatAmount = 0
            sEndTime = ""
            sBeginTime = ""
            aList = File.ReadAllLines(AppPath & "\cash\cashRegister.txt")
            For Each f In aList
                If f.Length > 0 Then
                    fs = f
                    Dim a() As String = fs.Split(CChar(","))
                    ' An empty a(2) makes Substring throw. The Catch then raises PRINT REGISTER
                    ' SUMMARY ERROR and the page stays partly drawn.
                    s = a(2).Substring(0, 1)
                    Select Case s
                        ' Assigned, not summed. For example, R lines of 100 and then 150 print a
                        ' Float of 150.00.
                        Case "R" : sFloatAmount = Convert.ToDouble(a(3))
                        Case "D" : sEndAmount += Convert.ToDouble(a(3))
                        Case "W" : sWetAmount += Convert.ToDouble(a(3))
                        Case Else
                            cnt = cnt + 1
                            ' The first transaction line sets the begin date and time. Every
                            ' transaction line overwrites the end values, so they come from the
                            ' last one.
                            If cnt = 1 Then
                                sBeginDate = Date.Parse(a(0))
                                sBeginTime = a(1)
                            End If
                            sBeginAmount += Convert.ToDouble(a(3))
                            sWetTax += Convert.ToDouble(a(4))
                            sPayAmount += Convert.ToDouble(a(5))
                            sRefundAmount += Convert.ToDouble(a(7))
                            sEndDate = Date.Parse(a(0))
                            sEndTime = a(1)
                    End Select
                Else
                    ' A blank line sets begin and end to now. Later transactions overwrite the end
                    ' values; the begin values are set again only by the first transaction line
                    ' overall.
                    sBeginDate = Now
                    sBeginTime = Now.ToString("hh:mm")
                    sEndDate = Now
                    sEndTime = Now.ToString("hh:mm")
                End If
            Next
            ' With no transaction lines, both start and end show the current date and time.
            If cnt = 0 Then
                sBeginDate = Now
                sBeginTime = Now.ToString("hh:mm")
                sEndDate = Now
                sEndTime = Now.ToString("hh:mm")
            End If
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            ym = 0
            ii = 4
            With e.Graphics
                s = "Cash Drawer Summary"
                Dim sizeString As SizeF = .MeasureString(s, f12)
                e.Graphics.DrawString(s, f12, Brushes.Black, 100 - sizeString.Width / 2, ym)
                ym += sizeString.Height + ii

                s = modMain.t.grp & " : " & modMain.t.ven
                sizeString = .MeasureString(s, f12)
                e.Graphics.DrawString(s, f12, Brushes.Black, 100 - sizeString.Width / 2, ym)
                ym += sizeString.Height + ii

                s = "Start " & sBeginDate.ToString("yyyy-MM-dd") & " @ " & sBeginTime
                sizeString = .MeasureString(s, f12)
                ' For cmy "ATR" the start line is replaced by a day-first date without the time.
                ' The end line below is treated the same way.
                If cmy = "ATR" Then s = "Start " & Date.Parse(CStr(sBeginDate)).ToString("dd-MM-yyyy")
                e.Graphics.DrawString(s, f12, Brushes.Black, 100 - sizeString.Width / 2, ym)
                ym += sizeString.Height + ii

                s = "End " & sEndDate.ToString("yyyy-MM-dd") & " @ " & sEndTime
                sizeString = .MeasureString(s, f10)
                If cmy = "ATR" Then s = "End " & Date.Parse(CStr(sEndDate)).ToString("dd-MM-yyyy")
                e.Graphics.DrawString(s, f10, Brushes.Black, 100 - sizeString.Width / 2, ym)
                ym += sizeString.Height + ii

                ' Rules run from x = 10 to 180. Amounts in the rows below are right-aligned
                ' against 180, and labels sit at 10.
                e.Graphics.DrawLine(Pens.Black, 10, ym, 180, ym)
                ym += sizeString.Height + ii

                s = "Float"
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sFloatAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                s = "Deposits"
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sEndAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                s = "WithDrawals"
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sWetAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                s = "Transactions"
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sBeginAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                s = "Payouts"
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sPayAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                s = "Taxes Withheld"
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sWetTax.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                s = "Refunded"
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = sRefundAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                ' End Shift shows the value passed to PrintRegistrySummary. It is not used in the
                ' Cash Drawer sum below.
                s = "End Shift"
                e.Graphics.DrawString(s, f10, Brushes.Black, 10, ym)
                s = endShiftAmount.ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 180 - sizeString.Width, ym)
                ym += sizeString.Height + ii

                e.Graphics.DrawLine(Pens.Black, 10, ym, 180, ym)
                ym += sizeString.Height + ii

                ' Cash Drawer = float + deposits + transactions - taxes withheld - withdrawals -
                ' payouts - refunds. For example, 100 + 50 + 400 - 20 - 30 - 250 - 10 = 240.00.
                s = "Cash Drawer = " & (sFloatAmount + sEndAmount + sBeginAmount - sWetTax - sWetAmount - sPayAmount - sRefundAmount).ToString("N")
                sizeString = .MeasureString(s, f10)
                e.Graphics.DrawString(s, f10, Brushes.Black, 100 - sizeString.Width / 2, ym)
                ym += sizeString.Height + ii

                e.Graphics.DrawLine(Pens.Black, 10, ym, 180, ym)
                ym += sizeString.Height + 10

                s = "*"
                e.Graphics.DrawString(s, f10, Brushes.Black, 100, ym)
            End With
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT REGISTER SUMMARY ERROR", errorMessageDelaySeconds)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the register report's paging state and running totals after its preview closes, so
    ''' the next report starts from zero.
    ''' </summary>
    Private Sub PrintVarsReset()
        MaxPage = 0
        Page = 0
        MaxItem = 0
        StartItem = 0
        EndItem = 0
        ItemCount = 0
        ' ReDim leaves aList as a one-element array holding Nothing, not as an empty array.
        ReDim aList(0)
        tAmt = 0
        tWtx = 0
        tStx = 0
        tRtx = 0
        tPay = 0
        tRfd = 0
        gAmt = 0
        gPay = 0
        gRfd = 0
    End Sub
End Class
