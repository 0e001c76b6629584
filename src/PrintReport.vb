' Builds printable reports for a Windows Forms screen and shows each one in a print preview. The
' reports are a sports slip, race entries, race results, several transaction lists, a bet view, a
' cash report, a voucher report and a one-page cash summary. Each public Print method fetches or
' selects its rows, sets the shared paging fields, attaches its own PrintPage handler to a new
' PrintDocument, calls showPreview, and then disposes the document and detaches the handler. Each
' handler draws one page per call, moves StartItem on by ItemCount and sets HasMorePages by
' comparing Page with MaxPage. On the last page it puts the paging fields and running totals back
' to their start values, so the same document can be rendered again. Under Option Compare Text,
' every string compared here with = or <> matches whatever its case, including the status text and
' the community codes.
Option Compare Text

Imports System.Drawing.Font
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.StringAlignment
Imports system.Drawing.Drawing2D


Partial Public Class PrintReport

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised with a fixed caption and errorMessageDelaySeconds when showPreview or a page handler
    ''' catches an exception. The exception itself is not passed on, so a listener only learns which
    ''' report failed, not why.
    ''' </summary>
    Public Event displayMessage(ByVal a As String, ByVal n As Integer)

    Dim barcodeError As String = ""

    Dim re As New MeldeVik.RaceResult

    Dim color As System.Drawing.Color = System.Drawing.Color.Black
    ''' <summary>
    ''' All fonts are Arial, sized in points. The number in each name is the size, and a trailing b
    ''' marks bold, but f12, f14, f16, f18, f30 and f40 are bold as well, so f12 and f12b draw
    ''' alike. They are built once per form and reused on every page, so no handler creates or
    ''' disposes fonts.
    ''' </summary>
    Dim f05 As New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.Point)
    Dim f06 As New Font("Arial", 6, FontStyle.Regular, GraphicsUnit.Point)
    Dim f07 As New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.Point)
    Dim f07b As New Font("Arial", 7, FontStyle.Bold, GraphicsUnit.Point)
    Dim f08 As New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
    Dim f08b As New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point)
    Dim f09b As New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)
    Dim f09 As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)
    Dim f10 As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
    Dim f10b As New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
    Dim f12 As New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
    Dim f12b As New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
    Dim f14 As New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)
    Dim f16 As New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)
    Dim f18 As New Font("Arial", 18, FontStyle.Bold, GraphicsUnit.Point)
    Dim f30 As New Font("Arial", 30, FontStyle.Bold, GraphicsUnit.Point)
    Dim f40 As New Font("Arial", 40, FontStyle.Bold, GraphicsUnit.Point)


    ''' <summary>
    ''' Transaction list shared by two kinds of method: the Print methods fill it from wsd, and the
    ''' page handlers read it. The handlers read tx.trx by 0-based index from StartItem to EndItem,
    ''' and tx.ntx is taken as the row count.
    ''' </summary>
    Dim tx As New MeldeVik.Transactions
    Dim vx As New MeldeVik.Voucher
    ''' <summary>
    ''' Voucher list filled by PrintVoucherReport. vs.nov is its row count and vs.vcr is read from
    ''' index 0.
    ''' </summary>
    Dim vs As New MeldeVik.Vouchers
    Dim ar As MeldeVik.BetReply

    Dim br As MeldeVik.transactioninfo

    ''' <summary>
    ''' Document and preview dialog of the report in progress. showPreview sizes its dialog from doc
    ''' rather than from its argument, so doc must already hold the document being shown, as every
    ''' caller arranges.
    ''' </summary>
    Dim doc As PrintDocument
    Dim pvd As PrintPreviewDialog
    ''' <summary>
    ''' Page counters written by a Print method before the preview and advanced by its page handler.
    ''' MaxPage is the page count, and Page is the number of the page last drawn, 0 before the
    ''' first.
    ''' </summary>
    Dim MaxPage As Integer
    Dim Page As Integer
    ''' <summary>
    ''' MaxItem is the number of rows, ItemCount the rows per page, and StartItem to EndItem the
    ''' inclusive index range of the current page. StartItem begins one page before the first index,
    ''' so the handler's first increment lands on it: -50 becomes 0 for 0-based lists, and -11
    ''' becomes 1 for 1-based races.
    ''' </summary>
    Dim MaxItem, StartItem, EndItem, ItemCount As Integer
    Dim aList As String()
    ''' <summary>
    ''' Indexes into di.tk of the tickets chosen for the sports slip, in the order they were found.
    ''' The slip handler turns a page position N into a ticket through tdxList(N).
    ''' </summary>
    Dim tdxList As Integer()
    ''' <summary>
    ''' Customer number parsed from the text passed to PrintCIDTransactions and shown in that
    ''' report's title.
    ''' </summary>
    Dim cid As Long
    ''' <summary>
    ''' Running sums of amount, pay, refund, stx and wtx, added row by row across all pages of a
    ''' transaction report and drawn under its last row. They are not cleared per page; the handlers
    ''' zero them after the final page, and PrintVarsReset zeroes the first three as well.
    ''' </summary>
    Dim tAmt As Double
    Dim tPay As Double
    Dim tRfd As Double
    Dim tStx As Double
    Dim tWtx As Double
    Dim gAmt, gPay, gRfd As Double

    Sub New()

        ' Page counters start at zero, so the handler draws nothing if the document renders before
        ' a Print method has set MaxPage.
        MaxPage = 0
        Page = 0

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shows d in a modal PrintPreviewDialog at actual size, centred on screen, with a black
    ''' background behind the page. The dialog it creates replaces whatever pvd held, and the
    ''' caller's pvd.Dispose after this returns releases this dialog. Pages are rendered while
    ''' ShowDialog runs. Errors the page handlers catch themselves are reported by those handlers;
    ''' this Try reports only errors from setting up or showing the dialog.
    ''' </summary>
    Sub showPreview(ByVal d As PrintDocument)

        Try
            ' Puts back the normal cursor that the Print methods switched to the wait cursor,
            ' before the modal dialog takes over.
            Cursor.Current = Cursors.Default
            pvd = New PrintPreviewDialog
            pvd.UseAntiAlias = True
            pvd.Document = d
            pvd.MinimumSize = New Size(20, 20)
            pvd.PerformAutoScale()
            pvd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            ' Dialog size follows the page bounds, which are in hundredths of an inch. Example: a
            ' portrait page 850 wide and 1100 high gives a dialog 925 wide and 980 high; a
            ' landscape page swaps the two bounds first.
            pvd.Width = doc.DefaultPageSettings.Bounds.Width + 75
            pvd.Height = doc.DefaultPageSettings.Bounds.Height - 120

            ' Zoom 1.0 shows the page at full size rather than fitted to the window; MinimumSize
            ' lets the user shrink the window freely.
            pvd.PrintPreviewControl.Zoom = 1.0
            pvd.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            pvd.PrintPreviewControl.BackColor = System.Drawing.Color.Black
            pvd.ShowDialog()

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT PREVIEW ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Previews every ticket in di.tk whose spt is J in either case, six tickets to a page. Unlike
    ''' the transaction reports it fetches nothing, and it does not call PrintVarsReset afterwards.
    ''' The handler's own reset after the last page returns Page and StartItem to their start values
    ''' instead.
    ''' </summary>
    Sub PrintSoccerSlip()

        Cursor.Current = Cursors.WaitCursor

        Dim I, K, J As Integer
        Dim P As String
        I = 0 : J = 0 : K = 0 : P = ""
        doc = New PrintDocument
        pvd = New PrintPreviewDialog
        ' StandardPrintController prints without the progress dialog that the default controller
        ' shows for each page.
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintSoccerSlip

        ' tdxList starts with one slot and grows by one per match through ReDim Preserve, so after
        ' the loop it holds exactly J entries. With no match, MaxItem stays 0, MaxPage is 0, and
        ' the handler draws nothing.
        ReDim tdxList(0)
        J = 0

        ' The loop starts at 1, so slot 0 of di.tk is never chosen, and slots that are Nothing are
        ' skipped.
        For I = 1 To di.tk.Length - 1
            'make a list
            If IsNothing(di.tk(I)) = False Then
                If di.tk(I).spt = "J" Then
                    ReDim Preserve tdxList(J)
                    tdxList(J) = di.tk(I).tdx
                    J += 1
                End If
            End If
        Next

        MaxItem = J
        ItemCount = 6

        ' Example: 13 chosen tickets at 6 per page gives 13 / 6 = 2.17, rounded up to 3 pages,
        ' with 6, 6 and 1 boxes.
        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        ' -6, so the handler's first page adds 6 and starts at list index 0.
        StartItem = ItemCount * -1

        showPreview(doc)
        ' Runs only after the modal preview closes. The handler is removed by the same delegate
        ' form it was added with, so the document releases its reference to this form.
        doc.Dispose()
        pvd.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintSoccerSlip

    End Sub


    ''' <summary>
    ''' Draws one page of sports slips. The page has a header, then one ruled box per ticket from
    ''' tdxList(StartItem) to tdxList(EndItem), stacked downward. A box moves to a right-hand column
    ''' when it would run past the bottom of the page. Each box holds a date and kickoff line, the
    ''' track name, one row per race with its first and last runner names, large faint A and B
    ''' letters, and a rotated heading plus green divider for each score column.
    ''' </summary>
    Private Sub Doc_PrintSoccerSlip(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim B, C As String
        Dim Dst As DateTime

        Dim u1 As Single
        Dim v1 As Single
        Dim G, H, I, J As Integer
        Dim M, N As Integer

        Dim p As Single
        Dim z As Single
        Dim h1, h2, v2 As Single
        Dim q, wd, hd As Single

        Dim blue As Pen

        Try
            ' Calls made after the last page draw nothing, but they still reach the HasMorePages
            ' logic and reset below.
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                ' Clamps to the last list index. With 13 items, page 3 covers index 12 alone
                ' instead of 12 to 17.
                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                G = 0 : H = 0 : I = 0 : M = 0 : N = 0
                u1 = 0.0F : v1 = 0.0F
                h1 = 0.0F : h2 = 0.0F
                z = 0.0F : v2 = 0.0F
                q = 0.0F : hd = 0.0F
                p = 0.0F : wd = 0.0F
                J = 0
                B = "" : C = ""

                blue = New Pen(System.Drawing.Color.Black, 1)

                ' Display units with zero margins make every coordinate below an absolute position
                ' from the page's top-left corner. For a printer these units are hundredths of an
                ' inch.
                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    ' Page header shows the current page against the total, for example Page 2 of
                    ' 3.
                    B = "Page " & CStr(Page) & " of " & CStr(MaxPage)
                    e.Graphics.DrawString(B, f14, System.Drawing.Brushes.Black, 10, 20)

                    B = "SPORTS BETTING SLIP"
                    Dim strSize As SizeF = .MeasureString(B, f14)
                    ' Centred on x 425 by subtracting half the measured width. The date on the
                    ' next step is right-aligned to x 750 by subtracting its full width.
                    e.Graphics.DrawString(B, f14, System.Drawing.Brushes.Black, 425 - strSize.Width / 2, 50)

                    B = dat
                    strSize = .MeasureString(B, f14)
                    e.Graphics.DrawString(B, f14, System.Drawing.Brushes.Black, 750 - strSize.Width, 50)

                    .DrawLine(Pens.Black, 50, 75, 750, 75)

                    For N = StartItem To EndItem

                        G = tdxList(N)

                        ' GetWASPRaces runs for the ticket before its rc array is read. If rc is
                        ' still Nothing afterwards, the ticket is skipped and nothing is drawn for
                        ' it.
                        GetWASPRaces(G)

                        If Not IsNothing(di.tk(G).rc) Then

                            I += 1

                            ' Box width grows 24 per runner column of the first race, and height
                            ' grows 18 per race plus one header row. Example: nrn 3 and nrs 2 give
                            ' q = 3*24+228 = 300 and hd = 3*18+80 = 134.
                            q = ((di.tk(G).rc(1).nrn * 24) + 228)
                            hd = (((di.tk(G).nrs + 1) * 18) + 80)

                            If I = 1 Then
                                ' v1 and u1 start at 0 on each page, so the first box is at (0,
                                ' 120).
                                v1 += 120
                                u1 = 0
                            Else
                                ' The next box goes 15 below the previous one, whose height p
                                ' still holds. If its bottom would pass PageBounds.Bottom, it
                                ' restarts at y 120, placed 130 short of the page's right edge
                                ' minus its width, and later boxes keep stacking in that column.
                                ' Example: a box at 120 with height 134 puts the next at
                                ' 120+134+15 = 269.
                                v1 = v1 + p + 15
                                If (v1 + hd) > e.PageBounds.Bottom Then
                                    v1 = 120
                                    u1 = e.PageBounds.Right - q - 130
                                End If
                            End If

                            ' p keeps this box's height so the next box can be placed beneath it.
                            wd = q
                            p = hd

                            'Draw rectangles

                            .DrawRectangle(Pens.Black, u1, v1, q, hd)

                            ' When dst does not read as a date, Dst keeps the value from an
                            ' earlier box on this page, or DateTime's default for the first box.
                            If IsDate(di.tk(G).rc(1).dst) = True Then
                                Dst = DateTime.Parse(di.tk(G).rc(1).dst)
                            End If

                            ' Community ATR prints the match date day first; any other community
                            ' prints it year first.
                            If cmy = "ATR" Then
                                B = "Match " & DateTime.Parse(Dst).ToString("dd-MM-yyyy")
                            Else
                                B = "Match " & Dst.ToString("yyyy-MM-dd")
                            End If

                            strSize = .MeasureString(B, f08)

                            e.Graphics.DrawString(B, f08, System.Drawing.Brushes.Black, u1 + 5, v1 + 5)

                            ' Kickoff shows the first race's ptm text as stored, under the date
                            ' line.
                            B = "Kickoff " & di.tk(G).rc(1).ptm

                            strSize = .MeasureString(B, f08)
                            e.Graphics.DrawString(B, f08, System.Drawing.Brushes.Black, u1 + 5, v1 + 20)

                            B = di.tk(G).trk.ToUpper

                            strSize = .MeasureString(B, f12)

                            ' Track name is right-aligned to x u1+225 at the top of the box, level
                            ' with the date.
                            e.Graphics.DrawString(B, f12, System.Drawing.Brushes.Black, u1 + 225 - strSize.Width, v1 + 5)

                            ' Column captions sit just above the first race row, which starts 97
                            ' below the box top.
                            e.Graphics.DrawString("TEAM A", f12b, System.Drawing.Brushes.Black, u1 + 7, v1 + 73)
                            e.Graphics.DrawString("TEAM B", f12b, System.Drawing.Brushes.Black, u1 + 160, v1 + 73)

                            J = 0

                            ' One row per race, with rules 18 apart starting 97 below the box top.
                            ' The first runner's name is at the left, and the last runner's name,
                            ' at index nrn of that race, is right-aligned to u1+232. Example: v1
                            ' 120 puts the rules at 217, 235 and so on.
                            For H = 1 To di.tk(G).nrs

                                If Not IsNothing(di.tk(G).rc) Then

                                    B = di.tk(G).rc(H).rn(1).nam.ToUpper
                                    C = di.tk(G).rc(H).rn(di.tk(G).rc(H).nrn).nam.ToUpper

                                    ' A name of * is shown as Match Finished on either side.
                                    If B = "*" Then B = "Match Finished"
                                    If C = "*" Then C = "Match Finished"

                                    z = ((H * 18) + v1 + 79)
                                    v2 = z

                                    ' Each rule spans the full box width q. v2 equals z, so the
                                    ' rule is horizontal.
                                    e.Graphics.DrawLine(blue, u1, z, u1 + q, v2)

                                    e.Graphics.DrawString(B, f07, System.Drawing.Brushes.Black, u1 + 2, z + 4)
                                    strSize = .MeasureString(C, f07)
                                    .DrawString(C, f07, System.Drawing.Brushes.Black, ((u1 + 232) - Math.Ceiling(strSize.Width)), z + 4)
                                End If
                            Next

                            ' Letter size depends on the layout. A single race gets 12-point
                            ' letters. With more races, fewer than 4 runner columns give 30-point,
                            ' more than 6 give 10-point, and 4 to 6 give 40-point. The alpha of
                            ' 60, 60, 50 or 30 out of 255 keeps them faint behind the grid, and B
                            ' moves right by 28 per runner column of the first race.
                            If di.tk(G).nrs = 1 Then

                                Dim aBrush As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(60, 0, 0, 0)) 'blackPen

                                e.Graphics.DrawString("A", f12, aBrush, u1 + 257, v1 + 97)
                                e.Graphics.DrawString("B", f12, aBrush, (di.tk(G).rc(1).nrn * 28) + u1 + 157, v1 + 97)

                            Else
                                If di.tk(G).rc(1).nrn < 4 Then
                                    Dim aBrush As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(60, 0, 0, 0)) 'blackPen

                                    e.Graphics.DrawString("A", f30, aBrush, u1 + 226, v1 + 90)
                                    e.Graphics.DrawString("B", f30, aBrush, (di.tk(G).rc(1).nrn * 28) + u1 + 175, v1 + 90)
                                Else

                                    If di.tk(G).rc(1).nrn > 6 Then

                                        Dim aBrush As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(50, 0, 0, 0)) 'blackPen

                                        e.Graphics.DrawString("A", f10, aBrush, u1 + 225, v1 + 100)
                                        e.Graphics.DrawString("B", f10, aBrush, (di.tk(G).rc(1).nrn * 28) + u1 + 220, v1 + 85)

                                    Else

                                        Dim aBrush As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(30, 0, 0, 0)) 'blackPen

                                        e.Graphics.DrawString("A", f40, aBrush, u1 + 225, v1 + 85)
                                        e.Graphics.DrawString("B", f40, aBrush, (di.tk(G).rc(1).nrn * 28) + u1 + 155, v1 + 85)

                                    End If

                                End If
                            End If

                            If Not IsNothing(di.tk(G).rc) Then

                                ' One column per runner of the first race, 24 units apart.
                                ' Example: for H = 1 and u1 = 0, the number is at x 235, the
                                ' rotated heading starts at 248, and the green divider runs down x
                                ' 229 for the full box height.
                                For H = 1 To di.tk(G).rc(1).nrn

                                    h1 = (H * 24) + u1 + 211
                                    v2 = v1 + 77

                                    'Print rotated score box numbers

                                    e.Graphics.DrawString(H.ToString, f08, System.Drawing.Brushes.Black, h1, v2)

                                    Dim path As New GraphicsPath(FillMode.Winding)

                                    ' A heading of * leaves that column's rotated label blank.
                                    B = di.tk(G).rc(1).rn(H).jky
                                    If B = "*" Then B = ""

                                    h1 = (H * 24) + u1 + 224
                                    v2 = v1 + 5

                                    ' Labels longer than four characters use an em size of 12
                                    ' instead of 16, to fit the 24-unit column.
                                    If B.Length > 4 Then M = 12 Else M = 16

                                    ' Style 1 is bold, and the em size is taken in the page's
                                    ' display units. A new path per column keeps each label's
                                    ' rotation separate.
                                    path.AddString(B, New FontFamily("Arial"), 1, M, New Point(h1, v2), StringFormat.GenericDefault)

                                    Dim matrix As New Matrix()

                                    ' Rotating 90 degrees about the label's start point turns the
                                    ' text so it runs downward from (h1, v2) into the box.
                                    matrix.RotateAt(90, New PointF(h1, v2))
                                    path.Transform(matrix)

                                    e.Graphics.FillPath(System.Drawing.Brushes.Black, path)

                                    h1 = (H * 24) + u1 + 205
                                    h2 = h1

                                    e.Graphics.DrawLine(Pens.Green, h1, v1, h2, v1 + hd)

                                Next

                            End If

                        End If

                    Next

                End With

            End If

            ' After the last page, Page and StartItem return to their starting values, so a later
            ' pass over the same document, such as printing from the preview, begins again at page
            ' one.
            If MaxPage > Page Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1
                tAmt = 0.0
                tPay = 0.0
                tRfd = 0.0
            End If

        Catch ex As Exception
            ' Any exception while drawing ends this page early and raises the slip error message;
            ' HasMorePages then keeps its previous value.
            RaiseEvent displayMessage("PRINT SOCCER SLIP ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Previews the runner lists of ticket tdx, twelve races per page. Races are numbered from 1,
    ''' so StartItem begins at 1 - 12 = -11, and the first page covers races 1 to 12.
    ''' </summary>
    Sub PrintEntries()

        Cursor.Current = Cursors.WaitCursor
        doc = New PrintDocument
        pvd = New PrintPreviewDialog
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf Doc_PrintEntries

        ' Example: rce 14 gives MaxPage = ceiling(14 / 12) = 2, and the second page covers races
        ' 13 and 14.
        MaxItem = di.tk(tdx).rce
        ItemCount = 12

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = -11

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        RemoveHandler doc.PrintPage, AddressOf Doc_PrintEntries

    End Sub

    ''' <summary>
    ''' Draws race entries in columns 200 units apart, starting at x 50, y 100. Each race has a
    ''' heading, a rule with a Pst Stl caption, and one 18-high row per runner showing post, stl and
    ''' name. A race moves to the next column when its runner rows would pass y 1075.
    ''' </summary>
    Private Sub Doc_PrintEntries(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim R As String
        Dim a, b, c, j As Integer
        Dim cb As Single
        Dim ra As Single
        Dim dat As DateTime

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1
                ' Races are 1-based here, so the clamp is to MaxItem itself, not MaxItem - 1.
                If EndItem > MaxItem Then EndItem = MaxItem

                b = 0 : c = 0 : a = 0
                cb = 0.0 : ra = 0.0
                j = 0

                ' The local dat hides the module's, so the module's field is named in full. The
                ' raw date text is shown unless the community is ATR, in which case it is parsed
                ' and shown day first.
                R = modMain.dat

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    If modMain.cmy = "ATR" Then
                        dat = DateTime.Parse(modMain.dat)
                        R = dat.ToString("dd-MM-yyyy")
                    End If

                    .DrawString(di.tk(tdx).trk.ToUpper & "  RACE ENTRIES    " & R, f12b, System.Drawing.Brushes.Black, 50, 25)

                    R = "Page: " & Page.ToString
                    .DrawString(R, f12b, System.Drawing.Brushes.Black, 700, 10)

                    .DrawLine(Pens.Black, 50, 75, 750, 75)

                    'Columns

                    a = 1

                    cb = 50
                    ra = 100

                    For b = StartItem To EndItem

                        j = di.tk(tdx).rc(b).nrn

                        ' Example: a 10-runner race at ra 900 needs 900 + 180 = 1080 > 1075, so it
                        ' starts at the top of the next column, cb + 200. The test counts only the
                        ' runner rows, not the 56 units of heading and spacing.
                        If (ra + (j * 18)) > 1075 Then

                            a += 1
                            cb += 200
                            ra = 100

                        End If

                        ' Ordinal(b) supplies the heading text for race b.
                        R = Ordinal(b).ToUpper & " RACE"
                        e.Graphics.DrawString(R, f10, System.Drawing.Brushes.Black, cb, ra)

                        ra = ra + 20
                        .DrawLine(Pens.Black, cb, ra, cb + 160, ra)
                        e.Graphics.DrawString("Pst Stl", f07, System.Drawing.Brushes.Black, cb, ra + 2)

                        ra += 16

                        ' Post, stl and name are placed at cb, cb+18 and cb+36 on the same row.
                        For c = 1 To j
                            R = di.tk(tdx).rc(b).rn(c).pst
                            e.Graphics.DrawString(R, f08, System.Drawing.Brushes.Black, cb, ra)
                            R = di.tk(tdx).rc(b).rn(c).stl
                            e.Graphics.DrawString(R, f08, System.Drawing.Brushes.Black, cb + 18, ra)
                            R = di.tk(tdx).rc(b).rn(c).nam
                            e.Graphics.DrawString(R, f08, System.Drawing.Brushes.Black, cb + 36, ra)
                            ra += 18
                        Next

                        ' Each race block takes 20 + 16 + 18 per runner + 20; 10 runners take 236
                        ' units.
                        ra += 20

                    Next

                End With

            End If

            If MaxPage > Page Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                Page = 0
                ' Resets to 1 - ItemCount, matching the 1-based start set by PrintEntries.
                StartItem = 1 - ItemCount
            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT ENTRIES ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Previews results for ticket tdx, eight races per page, counted from 1. A crc below 2 stops
    ''' with a message before any document is built.
    ''' </summary>
    Sub PrintResults()

        Cursor.Current = Cursors.WaitCursor

        If crc < 2 Then
            ans = Qa.Answer("TOO EARLY FOR RESULTS?", Qax.Presets.onlyOK, "", 10, 10, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog
        doc.PrintController = New StandardPrintController
        AddHandler doc.PrintPage, AddressOf doc_PrintResults

        ' Every race is printed once crc reaches rce; otherwise the race numbered crc is left out.
        ' Example: rce 10 with crc 4 prints races 1 to 3, while crc 10 prints all 10.
        If crc = di.tk(tdx).rce Then
            MaxItem = crc
        Else
            If crc > 1 Then
                MaxItem = crc - 1
            Else
                MaxItem = 1
            End If
        End If
        ItemCount = 8

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        ' -7 = 1 - 8, so the first page covers races 1 to 8.
        StartItem = -7

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        ' PrintVarsReset clears the shared paging fields once the modal preview has closed.
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintResults

    End Sub

    ''' <summary>
    ''' Draws up to eight race results in two columns of four. Each race gets a centred heading,
    ''' then either NO RESULT or five placing rows with txt, name and the numeric win, plc and shw
    ''' values. Any further rs rows from index 6 follow, with their tpl, txt and pay.
    ''' </summary>
    Private Sub doc_PrintResults(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim R As String
        Dim sldt As DateTime
        Dim a, c, d As Integer
        Dim ra, u As Single
        Dim S1 As Single
        Dim x As System.Drawing.SizeF

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                If EndItem > MaxItem Then EndItem = MaxItem

                c = 0 : d = 0
                ra = 0.0
                a = 0
                u = 0
                S1 = 0.0

                R = modMain.dat

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    If modMain.cmy = "ATR" Then
                        sldt = DateTime.Parse(modMain.dat)
                        R = sldt.ToString("dd-MM-yyyy")
                    End If

                    .DrawString(di.tk(tdx).trk.ToUpper & "  RACE RESULTS   " & R, f12b, System.Drawing.Brushes.Black, 50, 25)

                    R = "Page: " & Page.ToString
                    .DrawString(R, f12b, System.Drawing.Brushes.Black, 700, 10)

                    .DrawLine(Pens.Black, 5, 50, 800, 50)

                    'Columns

                    a = 0

                    u = 5
                    S1 = -50

                    For c = StartItem To EndItem

                        ' a is the slot in the current column, 1 to 4, and S1 spaces the slots 250
                        ' apart starting at 62. The fifth race moves u 400 to the right and a back
                        ' to 1. Example: the third race on a page has a = 3, S1 = 2*250 + 62 =
                        ' 562, u = 5.
                        a += 1

                        If a > 4 Then
                            u = u + 400
                            a = 1
                        End If

                        S1 = ((a - 1) * 250) + 60
                        S1 = S1 + 2

                        R = Ordinal(c) & " RACE"
                        x = .MeasureString(R, f10)
                        ' The heading is centred on u+125 using its measured width.
                        .DrawString(R, f10, System.Drawing.Brushes.Black, u + 125 - (x.Width / 2), S1)

                        S1 += 5

                        ' A race with no runners gets only its heading.
                        If di.tk(tdx).rc(c).nrn > 0 Then

                            ' A race whose rs is Nothing shows NO RESULT one row below the
                            ' heading.
                            If di.tk(tdx).rc(c).rs Is Nothing Then

                                R = "NO RESULT"
                                S1 += f08.Height
                                x = .MeasureString(R, f08)
                                .DrawString(R, f08, System.Drawing.Brushes.Black, u + 25, S1)

                            Else

                                ' Rows 1 to 5 of rs are read for every resulted race, so rs must
                                ' have at least six elements, indexes 0 to 5. Each row advances S1
                                ' by one f08 height before drawing.
                                For d = 1 To 5
                                    S1 += f08.Height

                                    R = di.tk(tdx).rc(c).rs(d).txt
                                    x = .MeasureString(R, f10)
                                    .DrawString(R, f08, System.Drawing.Brushes.Black, u + 5, S1)

                                    R = di.tk(tdx).rc(c).rs(d).nam
                                    x = .MeasureString(R, f08)
                                    .DrawString(R, f08, System.Drawing.Brushes.Black, u + 25, S1)

                                    R = di.tk(tdx).rc(c).rs(d).win.Trim
                                    ' A value is drawn only when it parses as a number, so blank
                                    ' or text entries leave that column empty; ra only receives
                                    ' the parsed value. The three columns are centred on u+280,
                                    ' u+320 and u+360.
                                    If Single.TryParse(R, ra) = True Then
                                        x = .MeasureString(R, f08)
                                        .DrawString(R, f08, System.Drawing.Brushes.Black, u + 280 - (x.Width / 2), S1)
                                    End If

                                    R = di.tk(tdx).rc(c).rs(d).plc.Trim
                                    If Single.TryParse(R, ra) = True Then
                                        x = .MeasureString(R, f08)
                                        .DrawString(R, f08, System.Drawing.Brushes.Black, u + 320 - (x.Width / 2), S1)
                                    End If

                                    R = di.tk(tdx).rc(c).rs(d).shw.Trim
                                    If Single.TryParse(R, ra) = True Then
                                        x = .MeasureString(R, f08)
                                        .DrawString(R, f08, System.Drawing.Brushes.Black, u + 360 - (x.Width / 2), S1)
                                    End If

                                Next

                                ' Rows from index 6 to the end of rs show tpl at the left, txt at
                                ' u+90 and pay right-aligned to u+385. The loop runs zero times
                                ' when rs has exactly six elements.
                                For d = 6 To (di.tk(tdx).rc(c).rs.Length - 1)

                                    S1 += f08.Height

                                    R = di.tk(tdx).rc(c).rs(d).tpl
                                    x = .MeasureString(R, f08)
                                    .DrawString(R, f08, System.Drawing.Brushes.Black, u + 5, S1)

                                    R = di.tk(tdx).rc(c).rs(d).txt

                                    ' Text over 40 characters is split after character 40 onto a
                                    ' second row directly below. Example: a 55-character text
                                    ' prints 40 characters, then 15.
                                    If R.Length > 40 Then

                                        x = .MeasureString(R.Substring(0, 40), f08)
                                        .DrawString(R.Substring(0, 40), f08, System.Drawing.Brushes.Black, u + 90, S1)

                                        x = .MeasureString(R.Substring(40), f08)
                                        .DrawString(R.Substring(40), f08, System.Drawing.Brushes.Black, u + 90, S1 + f08.Height)

                                    Else
                                        .DrawString(R, f08, System.Drawing.Brushes.Black, u + 90, S1)
                                    End If

                                    R = di.tk(tdx).rc(c).rs(d).pay.Trim
                                    x = .MeasureString(R, f08)
                                    .DrawString(R, f08, System.Drawing.Brushes.Black, u + 385 - x.Width, S1)
                                    ' A text longer than 40 characters took a second row, so the
                                    ' next line starts below that row.
                                    If di.tk(tdx).rc(c).rs(d).txt.Length > 40 Then S1 += f08.Height

                                Next

                            End If
                        End If
                    Next

                End With

            End If

            If MaxPage > Page Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                Page = 0
                ' Resets to 1 - ItemCount, the 1-based start used by PrintResults.
                StartItem = 1 - ItemCount

            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT RESULTS ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches transactions for lid, t.org, t.grp and the sdt to edt range, and previews them in
    ''' landscape at 50 rows per page. An exm other than success, in any case, or an ntx of zero
    ''' shows a message and stops before a document is built.
    ''' </summary>
    Sub PrintTransactions()

        Cursor.Current = Cursors.WaitCursor

        tx = wsd.GetTransactions(lid, t.org, t.grp, sdt, edt)

        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog

        AddHandler doc.PrintPage, AddressOf doc_PrintTransactions

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = tx.ntx
        ItemCount = 50

        ' Example: 120 rows give ceiling(120 / 50) = 3 pages, covering indexes 0-49, 50-99 and
        ' 100-119.
        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = ItemCount * -1

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintTransactions

    End Sub

    ''' <summary>
    ''' Draws one landscape page of transaction rows under a header block and a line of column
    ''' captions. Text columns are left-aligned at fixed x positions. Numeric columns are
    ''' right-aligned by subtracting the measured width from a fixed right edge. Amount, pay,
    ''' refund, stx and wtx are added to the shared totals as each row is drawn, and the totals line
    ''' appears only under the last row of the whole list.
    ''' </summary>
    Private Sub doc_PrintTransactions(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim a As Integer
        Dim b As String
        Dim cmyr, orgr, grpr, venr, sdtr, edtr As String
        Dim b1 As Integer
        Dim v As Single
        Dim x As System.Drawing.SizeF
        Dim edt As DateTime
        Dim sdt As DateTime

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                ' Rows are 0-based, so the clamp stops at MaxItem - 1. Example: 120 rows make page
                ' 3 cover 100 to 119.
                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                cmyr = modMain.cmy
                orgr = modMain.t.org
                grpr = modMain.t.grp
                venr = modMain.t.ven
                sdtr = modMain.sdt
                edtr = modMain.edt
                b = ""

                ' Community PLE is shown as PGG, and an empty organization, group or venue reads
                ' none. Only the header text changes; the query used the original values.
                If cmyr = "PLE" Then
                    cmyr = "PGG"
                End If

                If orgr = "" Then
                    orgr = "none"
                End If

                If grpr = "" Then
                    grpr = "none"
                End If

                If venr = "" Then
                    venr = "none"
                End If

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    ' Only community ATR gets the date range parsed and shown day first. Otherwise
                    ' sdt and edt print as stored.
                    If modMain.cmy.ToUpper = "ATR" Then

                        sdt = DateTime.Parse(modMain.sdt)
                        sdtr = sdt.ToString("dd-MM-yyyy")

                        edt = DateTime.Parse(modMain.edt)
                        edtr = edt.ToString("dd-MM-yyyy")

                    End If

                    .DrawString("TRANSACTIONS  " & sdtr & " - " & edtr, f12b, System.Drawing.Brushes.Black, 50, 25)

                    b = "Page: " & Page.ToString
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 700, 10)

                    b = "COMMUNITY:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 70)

                    b = "ORGANIZATION:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 90)

                    b = "GROUP:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 70)

                    b = "VENUE:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 90)

                    .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                    .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                    .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                    .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                    v = 120

                    .DrawString("TID", f06, System.Drawing.Brushes.Black, 3, v)
                    .DrawString("TRACK", f06, System.Drawing.Brushes.Black, 27, v)
                    .DrawString("DATE", f06, System.Drawing.Brushes.Black, 125, v)
                    .DrawString("SERIAL NUMBER", f06, System.Drawing.Brushes.Black, 155, v)
                    .DrawString("RACE", f06, System.Drawing.Brushes.Black, 275, v)
                    .DrawString("EXRATE", f06, System.Drawing.Brushes.Black, 302, v)
                    .DrawString("BET", f06, System.Drawing.Brushes.Black, 355, v)
                    .DrawString("WO", f06, System.Drawing.Brushes.Black, 374, v)
                    .DrawString("TPS", f06, System.Drawing.Brushes.Black, 390, v)
                    .DrawString("PST", f06, System.Drawing.Brushes.Black, 410, v)
                    .DrawString("AMOUNT", f06, System.Drawing.Brushes.Black, 530, v)
                    .DrawString("PAY", f06, System.Drawing.Brushes.Black, 609, v)
                    .DrawString("REFUND", f06, System.Drawing.Brushes.Black, 651, v)
                    .DrawString("SALE X", f06, System.Drawing.Brushes.Black, 696, v)
                    .DrawString("WIN X", f06, System.Drawing.Brushes.Black, 741, v)
                    .DrawString("CDATE", f06, System.Drawing.Brushes.Black, 772, v)
                    .DrawString("CTIME", f06, System.Drawing.Brushes.Black, 802, v)
                    .DrawString("STATUS", f06, System.Drawing.Brushes.Black, 833, v)
                    .DrawString("FLG", f06, System.Drawing.Brushes.Black, 868, v)
                    .DrawString("SPT", f06, System.Drawing.Brushes.Black, 886, v)
                    .DrawString("SOLD", f06, System.Drawing.Brushes.Black, 905, v)
                    .DrawString("CASHED", f06, System.Drawing.Brushes.Black, 975, v)

                    ' The rule falls just below the captions, and rows start 4 below it. v is
                    ' first pulled back one row height because the loop adds f08.Height before
                    ' drawing each row.
                    v += f06.Height + 2

                    .DrawLine(Pens.Black, 0, v, 1050, v)

                    v += 4

                    b1 = 0
                    v = v - f08.Height
                    'Columns

                    For a = StartItem To EndItem

                        b1 += 1
                        v += f08.Height

                        b = tx.trx(a).tid
                        x = .MeasureString(b, f08)
                        .DrawString(tx.trx(a).tid, f08, System.Drawing.Brushes.Black, 0, v)

                        b = tx.trx(a).trk
                        ' Track names are cut to 13 characters so they stay left of the date
                        ' column at x 120.
                        If b.Length > 13 Then b = b.Substring(0, 13)
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 28, v)

                        ' Takes 5 characters starting at position 5 of the stored date text, which
                        ' for year-first text with dashes is the month and day. Under ATR the date
                        ' is parsed and shown day first instead. The text must be at least 10
                        ' characters long.
                        b = tx.trx(a).dat.Substring(5, 5)
                        If modMain.cmy.ToUpper = "ATR" Then

                            sdt = DateTime.Parse(tx.trx(a).dat)
                            b = sdt.ToString("dd-MM")

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 120, v)

                        ' When t.typ is A, the first five characters of the serial are replaced by
                        ' xxxxx; otherwise the serial prints whole.
                        If modMain.t.typ.ToUpper = "A" Then
                            b = "xxxxx" & tx.trx(a).ser.Substring(5)
                        Else
                            b = tx.trx(a).ser
                        End If
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 155, v)

                        b = tx.trx(a).rac.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 295 - x.Width, v)

                        b = tx.trx(a).exr.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 325 - x.Width, v)

                        b = tx.trx(a).dol.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 375 - x.Width, v)

                        b = tx.trx(a).won.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 378, v)

                        b = tx.trx(a).tps
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 390, v)

                        ' ,WT, becomes a slash. Text longer than 25 is cut to 23 characters plus
                        ' >, 24 in all, to fit before the amount column.
                        b = tx.trx(a).txt.Replace(",WT,", "/")
                        If b.Length > 25 Then
                            b = b.Substring(0, 23) & ">"
                        End If

                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 412, v)

                        b = tx.trx(a).amt.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 570 - x.Width, v)

                        b = tx.trx(a).pay.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 630 - x.Width, v)

                        b = tx.trx(a).rfd.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 690 - x.Width, v)

                        b = tx.trx(a).stx.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 730 - x.Width, v)

                        b = tx.trx(a).wtx.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 770 - x.Width, v)

                        ' A collection date that does not read as a date prints as -----, as does
                        ' an empty collection time.
                        If IsDate(tx.trx(a).cdt) = True Then

                            b = tx.trx(a).cdt.Substring(5, 5)
                            If modMain.cmy.ToUpper = "ATR" Then

                                sdt = DateTime.Parse(tx.trx(a).cdt)
                                b = sdt.ToString("dd-MM")

                            End If

                        Else

                            b = "-----"

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 772, v)

                        If tx.trx(a).ctm <> "" Then
                            b = " " & tx.trx(a).ctm
                        Else
                            b = "-----"
                        End If

                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 801, v)

                        b = tx.trx(a).sts
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 830, v)

                        b = tx.trx(a).flg.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 875, v)

                        b = tx.trx(a).spt
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 886, v)

                        b = tx.trx(a).ven
                        ' Venue fields are cut to 15 characters plus > and drawn in 6-point so
                        ' they fit the last columns.
                        If b.Length > 15 Then
                            b = b.Substring(0, 15) & ">"
                        End If
                        x = .MeasureString(b, f06)
                        .DrawString(b, f06, System.Drawing.Brushes.Black, 900, v)

                        b = tx.trx(a).vns
                        If b.Length > 15 Then
                            b = b.Substring(0, 15) & ">"
                        End If
                        x = .MeasureString(b, f06)
                        .DrawString(b, f06, System.Drawing.Brushes.Black, 970, v)

                        ' The row number is the overall 1-based index, so the first row of page 2
                        ' shows 51.
                        b = (a + 1).ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 1055 - x.Width, v)

                        ' Totals keep adding across pages and are reset only after the final page,
                        ' so the line under the last row covers the whole list.
                        tAmt += tx.trx(a).amt
                        tPay += tx.trx(a).pay
                        tRfd += tx.trx(a).rfd
                        tStx += tx.trx(a).stx
                        tWtx += tx.trx(a).wtx

                        ' Drawn only for the overall last row. x still holds the row number's
                        ' measure, so the rule lands one text height plus 6 below that row. Each
                        ' total is right-aligned to the same edge as its column.
                        If a = (MaxItem - 1) Then
                            v += x.Height + 6
                            .DrawLine(Pens.Black, 0, v, 1050, v)
                            b = tAmt.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 570 - x.Width, v)

                            b = tPay.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 630 - x.Width, v)

                            b = tRfd.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 690 - x.Width, v)

                            b = tStx.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 730 - x.Width, v)

                            b = tWtx.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 770 - x.Width, v)

                        End If

                    Next

                End With

            End If

            If MaxPage > Page Then

                e.HasMorePages = True

            Else

                ' Clears all five totals and the paging fields after the final page, so another
                ' pass adds up from zero.
                tAmt = 0.0
                tPay = 0.0
                tRfd = 0.0
                tStx = 0.0
                tWtx = 0.0
                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1

            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT TRANSACTIONS ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Same fetch, empty-result check and 50-row landscape paging as PrintTransactions, drawn in
    ''' the bet view layout instead.
    ''' </summary>
    Sub PrintBetView()

        Cursor.Current = Cursors.WaitCursor

        tx = wsd.GetTransactions(lid, t.org, t.grp, sdt, edt)

        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog

        AddHandler doc.PrintPage, AddressOf doc_PrintBetView

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = tx.ntx
        ItemCount = 50

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = ItemCount * -1

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintBetView

    End Sub

    ''' <summary>
    ''' Bet view page. It shows track, date, masked serial, race, dol, won, tps, the full runner
    ''' text, amount, pay, refund and status, with amount, pay and refund totals under the overall
    ''' last row.
    ''' </summary>
    Private Sub doc_PrintBetView(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim a As Integer
        Dim b As String
        Dim cmyr, orgr, grpr, venr, sdtr, edtr As String
        Dim b1 As Integer
        Dim v As Single
        Dim x As System.Drawing.SizeF
        Dim edt As DateTime
        Dim sdt As DateTime

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                cmyr = modMain.cmy
                orgr = modMain.t.org
                grpr = modMain.t.grp
                venr = modMain.t.ven
                sdtr = modMain.sdt
                edtr = modMain.edt
                b = ""

                If cmyr = "PLE" Then
                    cmyr = "PGG"
                End If

                ' An empty organization or group reads ALL, and the venue always reads ALL,
                ' whatever t.ven holds.
                If orgr = "" Then
                    orgr = "ALL"
                End If

                If grpr = "" Then
                    grpr = "ALL"
                End If

                venr = "ALL"

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    ' Community ATR shows the range day first; others show sdt and edt as stored.
                    If modMain.cmy.ToUpper = "ATR" Then
                        sdt = DateTime.Parse(modMain.sdt)
                        sdtr = sdt.ToString("dd-MM-yyyy")
                        edt = DateTime.Parse(modMain.edt)
                        edtr = edt.ToString("dd-MM-yyyy")
                    End If

                    .DrawString("BETVIEW  " & sdtr & " - " & edtr, f12b, System.Drawing.Brushes.Black, 50, 25)

                    b = "Page: " & Page.ToString
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 700, 10)

                    b = "COMMUNITY"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 70)

                    b = "ORGANIZATION"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 90)

                    b = "GROUP"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 70)

                    b = "VENUE"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 90)

                    .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                    .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                    .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                    .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                    v = 120

                    .DrawString("TRK", f06, System.Drawing.Brushes.Black, 10, v)
                    .DrawString("DAT", f06, System.Drawing.Brushes.Black, 125, v)
                    .DrawString("SER", f06, System.Drawing.Brushes.Black, 160, v)
                    .DrawString("RAC", f06, System.Drawing.Brushes.Black, 295, v)
                    .DrawString("BET", f06, System.Drawing.Brushes.Black, 350, v)
                    .DrawString("WO", f06, System.Drawing.Brushes.Black, 385, v)
                    .DrawString("TPS", f06, System.Drawing.Brushes.Black, 405, v)
                    .DrawString("RUNNERS", f06, System.Drawing.Brushes.Black, 435, v)
                    .DrawString("AMT", f06, System.Drawing.Brushes.Black, 812, v)
                    .DrawString("PAY", f06, System.Drawing.Brushes.Black, 885, v)
                    .DrawString("RFD", f06, System.Drawing.Brushes.Black, 956, v)
                    .DrawString("STS", f06, System.Drawing.Brushes.Black, 997, v)

                    v += f06.Height + 2

                    .DrawLine(Pens.Black, 10, v, 1060, v)

                    v += 4

                    b1 = 0
                    v = v - f08.Height
                    'Columns

                    For a = StartItem To EndItem

                        b1 += 1
                        v += f08.Height

                        b = tx.trx(a).trk
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 10, v)

                        ' Month-and-day part of the stored date, the same slice as the transaction
                        ' report, or day-first text under ATR.
                        b = tx.trx(a).dat.Substring(5, 5)

                        If modMain.cmy.ToUpper = "ATR" Then

                            sdt = DateTime.Parse(tx.trx(a).dat)
                            b = sdt.ToString("dd-MM")

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 125, v)

                        ' Serials are always masked with ***** over the first five characters,
                        ' whatever t.typ is. The serial must have at least five characters.
                        b = "*****" & tx.trx(a).ser.Substring(5)
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 160, v)

                        b = tx.trx(a).rac.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 310 - x.Width, v)

                        b = tx.trx(a).dol.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 385 - x.Width, v)

                        b = tx.trx(a).won.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 390, v)

                        b = tx.trx(a).tps
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 405, v)

                        ' Unlike the transaction report, the runner text is not shortened, and
                        ' ,WT, becomes a slash with spaces around it.
                        b = tx.trx(a).txt.Replace(",WT,", " / ")
                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 435, v)

                        b = tx.trx(a).amt.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 840 - x.Width, v)

                        b = tx.trx(a).pay.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 910 - x.Width, v)

                        b = tx.trx(a).rfd.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 980 - x.Width, v)

                        b = tx.trx(a).sts
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 1025 - x.Width, v)

                        b = (a + 1).ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 1055 - x.Width, v)

                        ' Only amount, pay and refund are summed here; stx and wtx are not shown
                        ' in this layout.
                        tAmt += tx.trx(a).amt
                        tPay += tx.trx(a).pay
                        tRfd += tx.trx(a).rfd

                        ' The totals line goes under the overall last row, with a rule and 2 units
                        ' of space above it.
                        If a = (MaxItem - 1) Then
                            v += x.Height + 6
                            .DrawLine(Pens.Black, 10, v, 1060, v)
                            v += 2
                            b = tAmt.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 840 - x.Width, v)

                            b = tPay.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 910 - x.Width, v)

                            b = tRfd.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 980 - x.Width, v)

                        End If

                    Next

                End With

            End If

            If MaxPage > Page Then

                e.HasMorePages = True

            Else

                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1
                tAmt = 0.0
                tPay = 0.0
                tRfd = 0.0

            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT BETVIEW ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Previews the list fetched with wsd.oblanixTransactions, in the bet view layout at 50 rows per
    ''' page.
    ''' </summary>
    Sub PrintOblanixBetView()

        ' Uses the same lid, t.org, t.grp and date range as PrintTransactions, and the same
        ' empty-result message.
        Cursor.Current = Cursors.WaitCursor

        tx = wsd.oblanixTransactions(lid, t.org, t.grp, sdt, edt)

        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog

        AddHandler doc.PrintPage, AddressOf doc_PrintOblanixBetView

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = tx.ntx
        ItemCount = 50

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = ItemCount * -1

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintOblanixBetView

    End Sub

    ''' <summary>
    ''' Same paging and totals as doc_PrintBetView, with differences in detail. The header values
    ''' come from t rather than modMain. No date is reformatted for any community. Short serials are
    ''' shown whole. The columns sit at their own x positions out to 1100.
    ''' </summary>
    Private Sub doc_PrintOblanixBetView(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim a As Integer
        Dim b0 As String
        Dim cmyr, orgr, grpr, venr As String
        Dim b1, b2 As Integer
        Dim v As Single
        Dim x As System.Drawing.SizeF

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                a = 0
                b1 = 0
                v = 0

                cmyr = t.cmy
                orgr = t.org
                grpr = t.grp
                venr = t.ven
                b0 = ""

                ' PLE is shown as PGG, and empty organization, group or venue read none.
                If cmyr = "PLE" Then
                    cmyr = "PGG"
                End If

                If orgr = "" Then
                    orgr = "none"
                End If

                If grpr = "" Then
                    grpr = "none"
                End If

                If venr = "" Then
                    venr = "none"
                End If

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    .DrawString("USTOTE BETVIEW REPORT", f12b, System.Drawing.Brushes.Black, 50, 25)

                    b0 = "Page: " & Page.ToString
                    .DrawString(b0, f12b, System.Drawing.Brushes.Black, 700, 10)

                    b0 = "COMMUNITY:-"
                    .DrawString(b0, f12b, System.Drawing.Brushes.Black, 50, 70)

                    b0 = "ORGANIZATION:-"
                    .DrawString(b0, f12b, System.Drawing.Brushes.Black, 50, 90)

                    b0 = "GROUP:-"
                    .DrawString(b0, f12b, System.Drawing.Brushes.Black, 400, 70)

                    b0 = "VENUE:-"
                    .DrawString(b0, f12b, System.Drawing.Brushes.Black, 400, 90)

                    .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                    .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                    .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                    .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                    v = 120

                    .DrawString("TRK", f06, System.Drawing.Brushes.Black, 10, v)
                    .DrawString("DAT", f06, System.Drawing.Brushes.Black, 100, v)
                    .DrawString("SER", f06, System.Drawing.Brushes.Black, 135, v)
                    .DrawString("RAC", f06, System.Drawing.Brushes.Black, 220, v)
                    .DrawString("BET", f06, System.Drawing.Brushes.Black, 275, v)
                    .DrawString("WO", f06, System.Drawing.Brushes.Black, 310, v)
                    .DrawString("TPS", f06, System.Drawing.Brushes.Black, 335, v)
                    .DrawString("RUNNERS", f06, System.Drawing.Brushes.Black, 362, v)
                    .DrawString("AMT", f06, System.Drawing.Brushes.Black, 850, v)
                    .DrawString("PAY", f06, System.Drawing.Brushes.Black, 910, v)
                    .DrawString("RFD", f06, System.Drawing.Brushes.Black, 980, v)
                    .DrawString("STS", f06, System.Drawing.Brushes.Black, 1035, v)

                    v += f06.Height + 2

                    .DrawLine(Pens.Black, 10, v, 1100, v)

                    v += 4

                    b1 = 0
                    v = v - f08.Height
                    'Columns

                    For a = StartItem To EndItem

                        b1 += 1
                        v += f08.Height

                        b0 = tx.trx(a).trk
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 10, v)

                        ' The date is always the month-and-day slice of the stored text; there is
                        ' no ATR branch here.
                        b0 = tx.trx(a).dat.Substring(5, 5)
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 100, v)

                        ' Serials under 9 characters print in full; longer ones have the first
                        ' five replaced with xxxxx. Example: a 12-character serial prints as xxxxx
                        ' followed by its last 7 characters.
                        If tx.trx(a).ser.Length < 9 Then
                            b0 = tx.trx(a).ser
                        Else
                            b0 = "xxxxx" & tx.trx(a).ser.Substring(5)
                        End If

                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 135, v)

                        ' b2 holds race, won and row number as Integer, and t2 holds the money
                        ' values as Double, before each is turned into text.
                        b2 = tx.trx(a).rac

                        b0 = b2.ToString
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 240 - x.Width, v)

                        Dim t2 As Double
                        t2 = tx.trx(a).dol

                        b0 = t2.ToString("N")
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 310 - x.Width, v)

                        b2 = tx.trx(a).won

                        b0 = b2.ToString
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 315, v)

                        b0 = tx.trx(a).tps
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 330, v)

                        b0 = tx.trx(a).txt.Replace(",WT,", " / ")
                        x = .MeasureString(b0, f07)
                        .DrawString(b0, f07, System.Drawing.Brushes.Black, 360, v)

                        t2 = tx.trx(a).amt

                        b0 = t2.ToString("N")
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 880 - x.Width, v)

                        t2 = tx.trx(a).pay

                        b0 = t2.ToString("N")
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 950 - x.Width, v)

                        t2 = tx.trx(a).rfd

                        b0 = t2.ToString("N")
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 1020 - x.Width, v)

                        b0 = tx.trx(a).sts
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 1062 - x.Width, v)

                        b2 = a + 1

                        b0 = b2.ToString
                        x = .MeasureString(b0, f08)
                        .DrawString(b0, f08, System.Drawing.Brushes.Black, 1085 - x.Width, v)

                        tAmt += tx.trx(a).amt
                        tPay += tx.trx(a).pay
                        tRfd += tx.trx(a).rfd

                        ' The totals go under the overall last row, right-aligned to 882, 950 and
                        ' 1020 to line up with the amount, pay and refund columns.
                        If a = (MaxItem - 1) Then

                            v += x.Height + 4
                            .DrawLine(Pens.Black, 10, v, 1100, v)
                            v += 2

                            b0 = tAmt.ToString("N")
                            x = .MeasureString(b0, f08)
                            .DrawString(b0, f08, System.Drawing.Brushes.Black, 882 - x.Width, v)

                            b0 = tPay.ToString("N")
                            x = .MeasureString(b0, f08)
                            .DrawString(b0, f08, System.Drawing.Brushes.Black, 950 - x.Width, v)

                            b0 = tRfd.ToString("N")
                            x = .MeasureString(b0, f08)
                            .DrawString(b0, f08, System.Drawing.Brushes.Black, 1020 - x.Width, v)

                        End If

                    Next

                End With

            End If

            If MaxPage > Page Then

                e.HasMorePages = True

            Else

                ' Page, StartItem and the three totals go back to their starting values, so a
                ' repeat pass begins at page one with zero totals.
                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1
                tAmt = 0.0
                tPay = 0.0
                tRfd = 0.0

            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT OBLANIX BETVIEW ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the cash report with empty first and second arguments and lid plus the date range,
    ''' then previews it in the transaction layout at 50 rows per page. pvd is not set here;
    ''' showPreview creates the dialog, and the Dispose afterwards releases it.
    ''' </summary>
    Sub PrintCashReport()

        Cursor.Current = Cursors.WaitCursor

        tx = wsd.GetCashReport("", "", lid, sdt, edt)

        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument

        AddHandler doc.PrintPage, AddressOf doc_PrintCashReport

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = tx.ntx
        ItemCount = 50

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = ItemCount * -1

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintCashReport

    End Sub

    ''' <summary>
    ''' Same header, captions, paging and five totals as doc_PrintTransactions, with differences in
    ''' detail. The serial is always masked. Runner text is cut to 25 characters plus &gt;. Venue
    ''' fields are cut to 10 and drawn in 8-point. The row number is bold when the row's lid differs
    ''' from its ldx.
    ''' </summary>
    Private Sub doc_PrintCashReport(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim a As Integer
        Dim b As String
        Dim cmyr, orgr, grpr, venr, sdtr, edtr As String
        Dim b1 As Integer
        Dim v As Single
        Dim x As System.Drawing.SizeF
        Dim edt As DateTime
        Dim sdt As DateTime

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                cmyr = modMain.cmy
                orgr = modMain.t.org
                grpr = modMain.t.grp
                venr = modMain.t.ven
                sdtr = modMain.sdt
                edtr = modMain.edt
                b = ""

                ' PLE is shown as PGG, and empty organization, group or venue read none.
                If cmyr = "PLE" Then
                    cmyr = "PGG"
                End If

                If orgr = "" Then
                    orgr = "none"
                End If

                If grpr = "" Then
                    grpr = "none"
                End If

                If venr = "" Then
                    venr = "none"
                End If

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    If modMain.cmy.ToUpper() = "ATR" Then

                        sdt = DateTime.Parse(modMain.sdt)
                        sdtr = sdt.ToString("dd-MM-yyyy")

                        edt = DateTime.Parse(modMain.edt)
                        edtr = edt.ToString("dd-MM-yyyy")

                    End If

                    .DrawString("CASH-REPORT  " & sdtr & " - " & edtr, f12b, System.Drawing.Brushes.Black, 50, 25)

                    b = "Page: " & Page.ToString
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 700, 10)

                    b = "COMMUNITY:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 70)

                    b = "ORGANIZATION:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 90)

                    b = "GROUP:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 70)

                    b = "VENUE:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 90)

                    .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                    .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                    .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                    .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                    v = 120

                    .DrawString("TID", f06, System.Drawing.Brushes.Black, 3, v)
                    .DrawString("TRACK", f06, System.Drawing.Brushes.Black, 27, v)
                    .DrawString("DATE", f06, System.Drawing.Brushes.Black, 125, v)
                    .DrawString("SERIAL NUMBER", f06, System.Drawing.Brushes.Black, 155, v)
                    .DrawString("RACE", f06, System.Drawing.Brushes.Black, 275, v)
                    .DrawString("EXRATE", f06, System.Drawing.Brushes.Black, 302, v)
                    .DrawString("BET", f06, System.Drawing.Brushes.Black, 355, v)
                    .DrawString("WO", f06, System.Drawing.Brushes.Black, 374, v)
                    .DrawString("TPS", f06, System.Drawing.Brushes.Black, 390, v)
                    .DrawString("PST", f06, System.Drawing.Brushes.Black, 410, v)
                    .DrawString("AMOUNT", f06, System.Drawing.Brushes.Black, 530, v)
                    .DrawString("PAY", f06, System.Drawing.Brushes.Black, 609, v)
                    .DrawString("REFUND", f06, System.Drawing.Brushes.Black, 651, v)
                    .DrawString("SALE X", f06, System.Drawing.Brushes.Black, 696, v)
                    .DrawString("WIN X", f06, System.Drawing.Brushes.Black, 741, v)
                    .DrawString("CDATE", f06, System.Drawing.Brushes.Black, 772, v)
                    .DrawString("CTIME", f06, System.Drawing.Brushes.Black, 802, v)
                    .DrawString("STATUS", f06, System.Drawing.Brushes.Black, 833, v)
                    .DrawString("FLG", f06, System.Drawing.Brushes.Black, 868, v)
                    .DrawString("SPT", f06, System.Drawing.Brushes.Black, 886, v)
                    .DrawString("SOLD", f06, System.Drawing.Brushes.Black, 905, v)
                    .DrawString("CASHED", f06, System.Drawing.Brushes.Black, 975, v)

                    v += f06.Height + 2

                    .DrawLine(Pens.Black, 0, v, 1050, v)

                    v += 4

                    b1 = 0
                    v = v - f08.Height
                    'Columns

                    For a = StartItem To EndItem

                        b1 += 1
                        v += f08.Height

                        b = tx.trx(a).tid
                        x = .MeasureString(b, f08)
                        .DrawString(tx.trx(a).tid, f08, System.Drawing.Brushes.Black, 0, v)

                        b = tx.trx(a).trk
                        If b.Length > 13 Then b = b.Substring(0, 13)
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 28, v)

                        b = tx.trx(a).dat.Substring(5, 5)
                        If modMain.cmy.ToUpper = "ATR" Then

                            sdt = DateTime.Parse(tx.trx(a).dat)
                            b = sdt.ToString("dd-MM")

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 120, v)

                        ' Always masked, whatever t.typ is, so the serial must have at least five
                        ' characters.
                        b = "xxxxx" & tx.trx(a).ser.Substring(5)
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 155, v)

                        b = tx.trx(a).rac.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 295 - x.Width, v)

                        b = tx.trx(a).exr.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 325 - x.Width, v)

                        b = tx.trx(a).dol.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 375 - x.Width, v)

                        b = tx.trx(a).won.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 378, v)

                        b = tx.trx(a).tps
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 390, v)

                        b = tx.trx(a).txt.Replace(",WT,", "/")
                        ' Text longer than 25 keeps 25 characters plus >, 26 in all, one more than
                        ' doc_PrintTransactions keeps.
                        If b.Length > 25 Then
                            b = b.Substring(0, 25) & ">"
                        End If

                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 412, v)

                        b = tx.trx(a).amt.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 570 - x.Width, v)

                        b = tx.trx(a).pay.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 630 - x.Width, v)

                        b = tx.trx(a).rfd.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 690 - x.Width, v)

                        b = tx.trx(a).stx.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 730 - x.Width, v)

                        b = tx.trx(a).wtx.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 770 - x.Width, v)

                        If IsDate(tx.trx(a).cdt) = True Then

                            b = tx.trx(a).cdt.Substring(5, 5)

                            If modMain.cmy.ToUpper = "ATR" Then

                                sdt = DateTime.Parse(tx.trx(a).cdt)
                                b = sdt.ToString("dd-MM")

                            End If

                        Else

                            b = "-----"

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 772, v)

                        If tx.trx(a).ctm <> "" Then
                            b = " " & tx.trx(a).ctm
                        Else
                            b = "-----"
                        End If

                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 801, v)

                        b = tx.trx(a).sts
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 830, v)

                        b = tx.trx(a).flg.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 875, v)

                        b = tx.trx(a).spt
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 886, v)

                        b = tx.trx(a).ven
                        If b.Length > 10 Then
                            b = b.Substring(0, 10) & ">"
                        End If
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 900, v)

                        b = tx.trx(a).vns
                        If b.Length > 10 Then
                            b = b.Substring(0, 10) & ">"
                        End If
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 970, v)

                        b = (a + 1).ToString
                        ' A bold row number marks rows whose lid and ldx differ. Rows where they
                        ' match print the number in regular weight.
                        If tx.trx(a).lid = tx.trx(a).ldx Then
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 1055 - x.Width, v)
                        Else
                            x = .MeasureString(b, f08b)
                            .DrawString(b, f08b, System.Drawing.Brushes.Black, 1055 - x.Width, v)
                        End If

                        tAmt += tx.trx(a).amt
                        tPay += tx.trx(a).pay
                        tRfd += tx.trx(a).rfd
                        tStx += tx.trx(a).stx
                        tWtx += tx.trx(a).wtx

                        ' The totals line is drawn only under the overall last row, 6 units below
                        ' it, for all five sums.
                        If a = (MaxItem - 1) Then
                            v += x.Height + 6
                            .DrawLine(Pens.Black, 0, v, 1050, v)
                            b = tAmt.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 570 - x.Width, v)

                            b = tPay.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 630 - x.Width, v)

                            b = tRfd.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 690 - x.Width, v)

                            b = tStx.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 730 - x.Width, v)

                            b = tWtx.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 770 - x.Width, v)

                        End If

                    Next

                End With

            End If

            If MaxPage > Page Then

                e.HasMorePages = True

            Else

                tAmt = 0.0
                tPay = 0.0
                tRfd = 0.0
                tStx = 0.0
                tWtx = 0.0
                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1

            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT CASH REPORT ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches vouchers for t.org, t.grp, lid and the date range, and previews them in landscape at
    ''' 50 rows per page. A failed fetch or an nov of zero shows a message and stops.
    ''' </summary>
    Sub PrintVoucherReport()

        Cursor.Current = Cursors.WaitCursor

        vs = wsd.GetVoucherReport(t.org, t.grp, lid, sdt, edt)

        If vs.exm <> "success" Or vs.nov = 0 Then
            ans = Qa.Answer("NO VOUCHERS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog

        AddHandler doc.PrintPage, AddressOf doc_PrintVoucherReport

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = vs.nov
        ItemCount = 50

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = ItemCount * -1

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintVoucherReport

    End Sub

    ''' <summary>
    ''' One row per voucher, in 7-point. vid is at the left, followed by cid, lid, ldx, start and
    ''' end times, acc, pin, amt, pay and flg, each under the caption drawn at the same x position.
    ''' No totals are kept for this report.
    ''' </summary>
    Private Sub doc_PrintVoucherReport(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim a As Integer
        Dim b As String
        Dim cmyr, orgr, grpr, venr, sdtr, edtr As String
        Dim b1 As Integer
        Dim v As Single
        Dim x As System.Drawing.SizeF
        Dim edt As DateTime
        Dim sdt As DateTime
        Dim y As Long
        Dim z As Double

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                ' Vouchers are 0-based, so the last page stops at index MaxItem - 1.
                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                cmyr = modMain.cmy
                orgr = modMain.t.org
                grpr = modMain.t.grp
                venr = modMain.t.ven
                sdtr = modMain.sdt
                edtr = modMain.edt
                b = ""

                If cmyr = "PLE" Then
                    cmyr = "PGG"
                End If

                If orgr = "" Then
                    orgr = "none"
                End If

                If grpr = "" Then
                    grpr = "none"
                End If

                If venr = "" Then
                    venr = "none"
                End If

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    If modMain.cmy.ToUpper = "ATR" Then

                        sdt = DateTime.Parse(modMain.sdt)
                        sdtr = sdt.ToString("dd-MM-yyyy")

                        edt = DateTime.Parse(modMain.edt)
                        edtr = edt.ToString("dd-MM-yyyy")

                    End If

                    .DrawString("VOUCHER REPORT  " & sdtr & " - " & edtr, f12b, System.Drawing.Brushes.Black, 50, 25)

                    b = "Page: " & Page.ToString
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 700, 10)

                    b = "COMMUNITY:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 70)

                    b = "ORGANIZATION:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 90)

                    b = "GROUP:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 70)

                    b = "VENUE:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 90)

                    .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                    .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                    .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                    .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                    v = 120

                    .DrawString("VID", f06, System.Drawing.Brushes.Black, 0, v)
                    .DrawString("CID", f06, System.Drawing.Brushes.Black, 600, v)
                    .DrawString("ACC", f06, System.Drawing.Brushes.Black, 890, v)
                    .DrawString("PIN", f06, System.Drawing.Brushes.Black, 930, v)
                    .DrawString("SDT", f06, System.Drawing.Brushes.Black, 720, v)
                    .DrawString("EDT", f06, System.Drawing.Brushes.Black, 805, v)
                    .DrawString("AMT", f06, System.Drawing.Brushes.Black, 980, v)
                    .DrawString("PAY", f06, System.Drawing.Brushes.Black, 1030, v)
                    .DrawString("LID", f06, System.Drawing.Brushes.Black, 640, v)
                    .DrawString("LDX", f06, System.Drawing.Brushes.Black, 680, v)
                    .DrawString("FLG", f06, System.Drawing.Brushes.Black, 1070, v)

                    v += f06.Height + 2

                    .DrawLine(Pens.Black, 0, v, 1150, v)

                    v += 4

                    b1 = 0
                    v = v - f08.Height
                    'Columns

                    For a = StartItem To EndItem

                        b1 += 1
                        v += f08.Height

                        b = vs.vcr(a).vid
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 0, v)

                        ' cid is read into a Long before being turned into text.
                        y = vs.vcr(a).cid
                        b = y.ToString
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 600, v)

                        b = vs.vcr(a).lid.ToString
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 640, v)

                        b = vs.vcr(a).ldx.ToString
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 680, v)

                        ' Community ATR shows start and end day first, others month first, both
                        ' with 24-hour time.
                        If modMain.cmy.ToUpper = "ATR" Then
                            b = vs.vcr(a).sdt.ToString("dd-MM-yyyy HH:mm")
                        Else
                            b = vs.vcr(a).sdt.ToString("MM-dd-yyyy HH:mm")
                        End If

                        .DrawString(b, f07, System.Drawing.Brushes.Black, 720, v)

                        If modMain.cmy.ToUpper = "ATR" Then
                            b = vs.vcr(a).edt.ToString("dd-MM-yyyy HH:mm")
                        Else
                            b = vs.vcr(a).edt.ToString("MM-dd-yyyy HH:mm")
                        End If

                        .DrawString(b, f07, System.Drawing.Brushes.Black, 805, v)

                        b = vs.vcr(a).acc
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 890, v)

                        b = vs.vcr(a).pin
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 930, v)

                        ' amt and pay pass through a Double with default number formatting, so no
                        ' thousands separators or fixed decimals are added. They are right-aligned
                        ' to 1010 and 1060.
                        z = vs.vcr(a).amt
                        b = z.ToString
                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 1010 - x.Width, v)

                        z = vs.vcr(a).pay
                        b = z.ToString
                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 1060 - x.Width, v)

                        b = vs.vcr(a).flg.ToString
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 1070, v)

                    Next

                End With

            End If

            ' Page and StartItem go back to their start values after the last page; there are no
            ' totals to clear.
            If MaxPage > Page Then

                e.HasMorePages = True

            Else

                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1

            End If

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT VOUCHER REPORT ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that the cash report for t.org, t.grp, lid and the date range has rows, then previews
    ''' a single summary page. Only MaxItem, StartItem and EndItem are set; the summary handler does
    ''' not read them and always ends after one page.
    ''' </summary>
    Sub PrintCashReportSummary()

        Cursor.Current = Cursors.WaitCursor

        tx = wsd.GetCashReport(t.org, t.grp, lid, sdt, edt)

        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog

        AddHandler doc.PrintPage, AddressOf doc_PrintCashReportSummary

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = tx.ntx - 1
        StartItem = 0
        EndItem = MaxItem

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintCashReportSummary

    End Sub

    ''' <summary>
    ''' Draws one page: a header block, a grid with CASH IN and CASH OUT columns, row labels, and
    ''' the figures from wsd.GetCashFlow. The figures are fetched again each time the page is
    ''' rendered, so a repeat render shows current values. The header substitutions run before the
    ''' Try and read t.cmy for the community name.
    ''' </summary>
    Private Sub doc_PrintCashReportSummary(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim cmyr, orgr, grpr, venr, sdtr, edtr As String
        Dim b As String
        Dim c0 As Integer = 0
        Dim v0 As Integer = 0
        Dim x0 As Integer = 0
        Dim v3 As Integer = 0
        Dim v As Single = 0
        Dim v4 As Single = 0
        Dim x As System.Drawing.SizeF
        Dim edt As DateTime
        Dim sdt As DateTime
        Dim z As Double

        cmyr = modMain.t.cmy
        orgr = modMain.t.org
        grpr = modMain.t.grp
        venr = modMain.t.ven
        sdtr = modMain.sdt
        edtr = modMain.edt
        b = ""

        ' PLE is shown as PGG, and empty organization, group or venue read none.
        If cmyr = "PLE" Then
            cmyr = "PGG"
        End If

        If orgr = "" Then
            orgr = "none"
        End If

        If grpr = "" Then
            grpr = "none"
        End If

        If venr = "" Then
            venr = "none"
        End If

        ' Page is fixed to 1; the summary is always a single page.
        Page = 1

        Try

            e.Graphics.PageUnit = GraphicsUnit.Display
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0

            Dim f As New MeldeVik.CashFlow

            ' The cash flow is fetched inside the Try, so a failing call raises the summary error
            ' message instead of escaping the preview.
            f = wsd.GetCashFlow(t.org, t.grp, lid, modMain.sdt, modMain.edt)

            With e.Graphics

                .DrawString("TERMCOMS", f06, System.Drawing.Brushes.Black, 20, 10)

                ' Community ATR shows the range day first; others show sdt and edt as stored.
                If modMain.cmy.ToUpper() = "ATR" Then

                    sdt = DateTime.Parse(modMain.sdt)
                    sdtr = sdt.ToString("dd-MM-yyyy")

                    edt = DateTime.Parse(modMain.edt)
                    edtr = edt.ToString("dd-MM-yyyy")

                End If

                .DrawString("CASH SUMMARY  " & sdtr & " - " & edtr, f12b, System.Drawing.Brushes.Black, 50, 25)

                b = "Page: " & Page.ToString
                .DrawString(b, f12b, System.Drawing.Brushes.Black, 700, 10)

                b = "COMMUNITY"
                .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 70)

                b = "ORGANIZATION"
                .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 90)

                b = "GROUP"
                .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 70)

                b = "VENUE"
                .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 90)

                .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                ' The grid is a 600 by 450 box from (75, 250), with horizontal rules every 50
                ' units from 250 to 700, ten in all. Two vertical rules at 275 and 475 run from
                ' 200 to 800. The labels sit 20 below each rule at x 95, from 270 to 770, so the
                ' last two rows fall below the box.
                .DrawRectangle(Pens.Black, 75, 250, 600, 450)
                v0 = 250
                Do
                    .DrawLine(Pens.Black, 75, v0, 675, v0)
                    v0 = v0 + 50
                Loop While v0 <= 700

                .DrawLine(Pens.Black, 275, 200, 275, 800)
                .DrawLine(Pens.Black, 475, 200, 475, 800)

                v = 120

                ' Column headings are centred on 375 and 575, the midpoints of the value columns
                ' that run from 275 to 475 and from 475 to 675.
                b = "CASH IN"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 375 - (x.Width / 2), 220)

                b = "CASH OUT"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 575 - (x.Width / 2), 220)

                b = "Predated Refunds"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 270)

                b = "Predated Payouts"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 320)

                b = "Transactions"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 370)

                b = "Refunded"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 420)

                b = "Paid"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 470)

                b = "Sales Tax"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 520)

                b = "Total Transactions"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 570)

                b = "Vouchers"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 620)

                b = "Grand Total"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 670)

                b = "Win Tax"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 720)

                b = "Predated Wtx"
                x = .MeasureString(b, f10)
                .DrawString(b, f10b, System.Drawing.Brushes.Black, 95, 770)

                '-------------COLUMN VALUES--------------

                z = f.prf
                ' Values are right-aligned 20 inside each column's right edge: 455 for CASH IN and
                ' 655 for CASH OUT. Each row puts its figure in one column, except Total
                ' Transactions, Vouchers and Grand Total, which fill both.
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 270)

                z = f.ppy
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 320)

                z = f.amt
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 370)

                z = f.rfd
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 420)

                z = f.pay
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 470)

                z = f.stx
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 520)

                z = f.tam
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 570)

                z = f.tpy
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 570)

                z = f.vin
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 620)

                z = f.vot
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 620)

                z = f.gam
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 670)

                z = f.gpy
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 655 - (x.Width), 670)

                z = f.wtx
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 720)

                z = f.ptx
                b = z.ToString("N")
                x = .MeasureString(b, f10)
                .DrawString(b, f10, System.Drawing.Brushes.Black, 455 - (x.Width), 770)

                z = f.dif
                b = z.ToString("N")
                x = .MeasureString(b, f10b)
                ' The position comes from the number's measured width alone, so the Difference
                ' label runs further left on the Predated Wtx row.
                .DrawString("Difference " & b, f10b, System.Drawing.Brushes.Black, 602 - (x.Width), 770)

            End With

            ' Always the only page, so the preview never asks for a second one.
            e.HasMorePages = False

        Catch ex As Exception
            RaiseEvent displayMessage("PRINT CASH REPORT SUMMARY ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    ''' <summary>
    ''' Previews transactions of customer number c over sdt to edt, 50 rows per page. An empty c
    ''' stops with a message. Otherwise c must be digit text that fits in a Long, or Long.Parse
    ''' throws before anything is fetched. The text c, not the parsed cid, is what goes to
    ''' wsd.GetCIDTransactions.
    ''' </summary>
    Sub PrintCIDTransactions(ByVal c As String)

        If c = "" Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "MESSAGE", 600, 20, 408, 496)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        cid = Long.Parse(c)

        tx = wsd.GetCIDTransactions(c, sdt, edt)

        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = Qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "", 10, 10, 408, 496)
            Exit Sub
        End If

        doc = New PrintDocument
        pvd = New PrintPreviewDialog

        AddHandler doc.PrintPage, AddressOf doc_PrintCIDTransactions

        doc.PrintController = New StandardPrintController
        doc.DefaultPageSettings.Landscape = True

        MaxItem = tx.ntx
        ItemCount = 50

        MaxPage = Math.Ceiling(MaxItem / ItemCount)
        Page = 0
        StartItem = ItemCount * -1

        showPreview(doc)
        doc.Dispose()
        pvd.Dispose()
        PrintVarsReset()
        RemoveHandler doc.PrintPage, AddressOf doc_PrintCIDTransactions

    End Sub

    ''' <summary>
    ''' Customer transaction page, with cid and the date range in the title. Rows show tid, track,
    ''' date, serial, race, exr, dol, tps, shortened runner text, amount, pay, refund, collection
    ''' date and time, status, flg, spt, ven and vns. Two rules frame the totals under the overall
    ''' last row.
    ''' </summary>
    Private Sub doc_PrintCIDTransactions(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim a As Integer
        Dim b As String
        Dim cmyr, orgr, grpr, venr, sdtr, edtr As String
        Dim v As Single
        Dim x As System.Drawing.SizeF
        Dim edt As DateTime
        Dim sdt As DateTime
        Dim y, z As Integer
        Dim e0 As Single
        Dim g As Double

        Try
            If Page < MaxPage Then

                Page += 1
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1

                If EndItem >= MaxItem Then
                    EndItem = MaxItem - 1
                End If

                cmyr = modMain.cmy
                orgr = modMain.t.org
                grpr = modMain.t.grp
                venr = modMain.t.ven
                sdtr = modMain.sdt
                edtr = modMain.edt
                b = ""

                ' PLE is shown as PGG, and empty organization, group or venue read none.
                If cmyr = "PLE" Then
                    cmyr = "PGG"
                End If

                If orgr = "" Then
                    orgr = "none"
                End If

                If grpr = "" Then
                    grpr = "none"
                End If

                If venr = "" Then
                    venr = "none"
                End If

                e.Graphics.PageUnit = GraphicsUnit.Display
                e.PageSettings.Margins.Top = 0
                e.PageSettings.Margins.Left = 0
                e.PageSettings.Margins.Bottom = 0
                e.PageSettings.Margins.Right = 0

                With e.Graphics

                    .DrawString("TERMINALS", f06, System.Drawing.Brushes.Black, 20, 10)

                    If modMain.cmy.ToUpper = "ATR" Then

                        sdt = DateTime.Parse(modMain.sdt)
                        sdtr = sdt.ToString("dd-MM-yyyy")

                        edt = DateTime.Parse(modMain.edt)
                        edtr = edt.ToString("dd-MM-yyyy")

                    End If

                    .DrawString("CUSTOMER TRANSACTIONS  " & cid & "  :-" & sdtr & " - " & edtr, f12b, System.Drawing.Brushes.Black, 50, 25)

                    b = "Page: " & Page.ToString
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 700, 10)

                    b = "COMMUNITY:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 70)

                    b = "ORGANIZATION:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 50, 90)

                    b = "GROUP:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 70)

                    b = "VENUE:-"
                    .DrawString(b, f12b, System.Drawing.Brushes.Black, 400, 90)

                    .DrawString(cmyr, f12b, System.Drawing.Brushes.Black, 220, 70)
                    .DrawString(orgr, f12b, System.Drawing.Brushes.Black, 220, 90)
                    .DrawString(grpr, f12b, System.Drawing.Brushes.Black, 500, 70)
                    .DrawString(venr, f12b, System.Drawing.Brushes.Black, 500, 90)

                    v = 120

                    .DrawString("TID", f06, System.Drawing.Brushes.Black, 40, v)
                    .DrawString("TRK", f06, System.Drawing.Brushes.Black, 90, v)
                    .DrawString("DAT", f06, System.Drawing.Brushes.Black, 180, v)
                    .DrawString("SER", f06, System.Drawing.Brushes.Black, 240, v)
                    .DrawString("RAC", f06, System.Drawing.Brushes.Black, 300, v)
                    .DrawString("EXR", f06, System.Drawing.Brushes.Black, 330, v)
                    .DrawString("BET", f06, System.Drawing.Brushes.Black, 366, v)
                    .DrawString("TPS", f06, System.Drawing.Brushes.Black, 394, v)
                    .DrawString("PST", f06, System.Drawing.Brushes.Black, 440, v)
                    .DrawString("AMT", f06, System.Drawing.Brushes.Black, 536, v)
                    .DrawString("PAY", f06, System.Drawing.Brushes.Black, 584, v)
                    .DrawString("RFD", f06, System.Drawing.Brushes.Black, 634, v)
                    .DrawString("CDT", f06, System.Drawing.Brushes.Black, 675, v)
                    .DrawString("CTM", f06, System.Drawing.Brushes.Black, 700, v)
                    .DrawString("STS", f06, System.Drawing.Brushes.Black, 734, v)
                    .DrawString("FLG", f06, System.Drawing.Brushes.Black, 768, v)
                    .DrawString("SPT", f06, System.Drawing.Brushes.Black, 790, v)
                    .DrawString("VEN", f06, System.Drawing.Brushes.Black, 820, v)
                    .DrawString("VNS", f06, System.Drawing.Brushes.Black, 910, v)

                    v += f06.Height + 2

                    .DrawLine(Pens.Black, 40, v, 1000, v)

                    v += 4

                    y = 0
                    v = v - f08.Height
                    'Columns

                    For a = StartItem To EndItem

                        y += 1
                        v += f08.Height

                        b = tx.trx(a).tid
                        x = .MeasureString(b, f06)
                        .DrawString(tx.trx(a).tid, f06, System.Drawing.Brushes.Black, 40, v)

                        b = tx.trx(a).trk
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 70, v)

                        ' Month-and-day slice of the stored date, or day-first text for community
                        ' ATR.
                        b = tx.trx(a).dat.Substring(5, 5)
                        If modMain.cmy.ToUpper = "ATR" Then

                            sdt = DateTime.Parse(tx.trx(a).dat)
                            b = sdt.ToString("dd-MM")

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 170, v)

                        ' When t.typ is A, the first five characters of the serial are replaced by
                        ' xxxxx; otherwise it prints whole.
                        If modMain.t.typ.ToUpper = "A" Then
                            b = "xxxxx" & tx.trx(a).ser.Substring(5)
                        Else
                            b = tx.trx(a).ser
                        End If

                        ' Serials for which modMain.len gives a value under 15 use 8-point; others
                        ' drop to 7-point so they fit before the race column.
                        If modMain.len(b) < 15 Then
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 203, v)
                        Else
                            x = .MeasureString(b, f07)
                            .DrawString(b, f07, System.Drawing.Brushes.Black, 203, v)
                        End If

                        z = tx.trx(a).rac
                        b = z.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 320 - x.Width, v)

                        ' exr goes through a Single with default formatting, so it does not get
                        ' the fixed decimals that the other reports use for it.
                        e0 = tx.trx(a).exr
                        b = e0.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 350 - x.Width, v)

                        g = tx.trx(a).dol
                        b = g.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 388 - x.Width, v)

                        b = tx.trx(a).tps
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 390, v)

                        b = tx.trx(a).txt
                        ' When modMain.len gives more than 20, the first 20 characters are kept
                        ' and followed by three dots.
                        If modMain.len(b) > 20 Then
                            b = b.Substring(0, 20) & "..."
                        End If
                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 420, v)

                        g = tx.trx(a).amt
                        b = g.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 560 - x.Width, v)

                        g = tx.trx(a).pay
                        b = g.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 610 - x.Width, v)

                        g = tx.trx(a).rfd
                        b = g.ToString("N")
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 660 - x.Width, v)

                        If IsDate(tx.trx(a).cdt) = True Then

                            b = tx.trx(a).cdt.Substring(5, 5)
                            If modMain.cmy.ToUpper = "ATR" Then

                                sdt = DateTime.Parse(tx.trx(a).cdt)
                                b = sdt.ToString("dd-MM")

                            End If

                        Else

                            b = "-----"

                        End If

                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 660, v)

                        ' The collection time is prefixed with @; an empty time prints -----.
                        If tx.trx(a).ctm <> "" Then
                            b = "@" & tx.trx(a).ctm
                        Else
                            b = "-----"
                        End If

                        x = .MeasureString(b, f07)
                        .DrawString(b, f07, System.Drawing.Brushes.Black, 690, v)

                        b = tx.trx(a).sts
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 730, v)

                        z = tx.trx(a).flg
                        b = z.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 770, v)

                        b = tx.trx(a).spt
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 790, v)

                        b = tx.trx(a).ven
                        If b.Length > 15 Then
                            b = b.Substring(0, 15) & ">"
                        End If
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 810, v)

                        b = tx.trx(a).vns
                        If b.Length > 15 Then
                            b = b.Substring(0, 15) & ">"
                        End If
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 900, v)

                        ' The overall 1-based row number, right-aligned to 1010, so page 2 starts
                        ' at 51.
                        z = a + 1

                        b = z.ToString
                        x = .MeasureString(b, f08)
                        .DrawString(b, f08, System.Drawing.Brushes.Black, 1010 - x.Width, v)

                        tAmt += tx.trx(a).amt
                        tPay += tx.trx(a).pay
                        tRfd += tx.trx(a).rfd

                        ' Amount, pay and refund totals appear under the overall last row, framed
                        ' by a rule above and a second rule one text height below.
                        If a = (MaxItem - 1) Then
                            v += x.Height + 6
                            .DrawLine(Pens.Black, 40, v, 1000, v)
                            b = tAmt.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 560 - x.Width, v)
                            b = tPay.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 610 - x.Width, v)
                            b = tRfd.ToString("N")
                            x = .MeasureString(b, f08)
                            .DrawString(b, f08, System.Drawing.Brushes.Black, 660 - x.Width, v)
                            v += x.Height
                            .DrawLine(Pens.Black, 40, v, 1000, v)
                        End If

                    Next

                End With

            End If

            If MaxPage > Page Then

                e.HasMorePages = True

            Else
                ' After the final page the totals and paging fields return to their start values,
                ' so another pass over the document adds up from zero again.
                tAmt = 0.0
                tPay = 0.0
                tRfd = 0.0
                tStx = 0.0
                tWtx = 0.0
                e.HasMorePages = False
                Page = 0
                StartItem = ItemCount * -1

            End If
        Catch ex As Exception
            RaiseEvent displayMessage("PRINT CID-TRANSACTIONS ERROR", errorMessageDelaySeconds)
        End Try

    End Sub

    Private Sub PrintShop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Shows the form as soon as its Load event fires.
        Me.Show()

    End Sub

    ''' <summary>
    ''' Returns the paging fields to 0, shrinks aList to one slot, and clears the amount, pay and
    ''' refund sums and the g totals, ready for the next report. It is called after the preview
    ''' closes. tStx and tWtx are not cleared here; the handlers that add to them zero them after
    ''' their last page.
    ''' </summary>
    Private Sub PrintVarsReset()

        MaxPage = 0
        Page = 0
        MaxItem = 0
        StartItem = 0
        EndItem = 0
        ItemCount = 0
        ReDim aList(0)
        tAmt = 0.0
        tPay = 0.0
        tRfd = 0.0
        gAmt = 0.0
        gPay = 0.0
        gRfd = 0.0


    End Sub

End Class
