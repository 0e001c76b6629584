' A control that shows account data in one grid, dgvOblanix, which two views share.
' getOblanixBalance fills it with name/value pairs from a balance query and reports the parsed
' balance through atgBalance. The bets button asks for a date range and fills the grid with one
' formatted row per customer coupon of each transaction in that range. Each view resets the grid's
' columns, column generation and sizing before it binds, because the other view may have left them
' set differently. The history button only collects dates before a print call, and the close
' button raises atgControlRemove.
Option Compare Text

Imports System
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices

Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.Data
Imports System.Data.SqlClient

Public Class ctlOblanix

    ''' <summary>
    ''' Carries the value parsed from the Balance column, or 0.0 when the result has no column by
    ''' that name.
    ''' </summary>
    Event atgBalance(ByVal n As Double)
    ''' <summary>
    ''' Raised only by the close button; the control does not remove itself here.
    ''' </summary>
    Event atgControlRemove()

    ''' <summary>
    ''' Shows the first row of the balance result as one name/value entry per column. The grid is
    ''' reset only when that result has rows, so an empty result keeps the previous view and raises
    ''' no event. The empty Catch swallows any exception, such as a missing table or a Balance that
    ''' Double.Parse cannot read. That can leave the grid already emptied with no event raised, but
    ''' the cursor is still restored afterwards.
    ''' </summary>
    Public Sub getOblanixBalance()
        Me.Cursor = Cursors.WaitCursor


        Try
            Dim i As Integer = 0
            Dim bal As String = String.Empty
            Dim nbal As Double = 0.0
            Dim ds As New DataSet
            Dim col As New DataColumn

            ds = wsd.oblanixAccountBalance(45001)
            If ds.Tables(0).Rows.Count > 0 Then
                dgvOblanix.DataSource = Nothing
                dgvOblanix.ForeColor = Color.Black

                ' Turning generation back on and clearing the fixed bet columns means that binding
                ' the list builds its columns from the public properties of the oblanix items.
                dgvOblanix.AutoGenerateColumns = True
                dgvOblanix.Columns.Clear()
                dgvOblanix.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
                Dim bdy As New List(Of oblanix)

                Dim adr As DataColumn
                ' i counts in step with this loop so that Item(i) reads the current column's value
                ' in row 0. For example, with columns RebateAccount, Balance and Owner, i is 0 for
                ' the skipped column, 1 for Balance and 2 for Owner.
                For Each adr In ds.Tables(0).Columns
                    Select Case adr.ColumnName
                        ' The five rebate columns have empty branches, so they never reach the
                        ' grid. Option Compare Text makes these name matches case-insensitive.
                        Case "RebateAccount"
                        Case "NoRebates"
                        Case "RebatesEarned"
                        Case "LastRebateDate"
                        Case "LastRebateAmount"
                        Case "Balance"
                            ' Double.Parse uses the current culture. The parsed number is kept for
                            ' the event, while the grid gets the raw text.
                            nbal = Double.Parse(ds.Tables(0).Rows(0).Item(i).ToString)
                            bdy.Add(New oblanix(adr.ColumnName.ToString, ds.Tables(0).Rows(0).Item(i).ToString))
                        Case Else
                            bdy.Add(New oblanix(adr.ColumnName.ToString, ds.Tables(0).Rows(0).Item(i).ToString))
                    End Select
                    ' i must advance for skipped columns too, or every later value would come from
                    ' the wrong column.
                    i += 1
                Next

                dgvOblanix.DataSource = bdy

                ' Raised after binding, so handlers see the grid already filled.
                RaiseEvent atgBalance(nbal)
            End If
        Catch : End Try


        Me.Cursor = Cursors.Default
    End Sub


#Region "BET INFO"
    ''' <summary>
    ''' Asks for a date range and lists every coupon of the transactions found in it.
    ''' </summary>
    Private Sub btnOblanixBets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOblanixBets.Click
        ' A cancelled dialog exits before the cursor or the grid is touched. Otherwise the chosen
        ' dates are stored in the shared sdt and edt, which the transaction query below reads.
        If Not Qa.Answer("", Qax.Presets.twoDatesOK, "View Bet History", 10, 10, 408, 496) Then
            Exit Sub
        Else
            sdt = Qa.sDate
            edt = Qa.eDate
        End If
  

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ntrx As Integer = 0

            Dim ttx As New MeldeVik.Transactions
            Dim col As New DataColumn

            Dim dcol As DataGridViewTextBoxColumn

            Dim bdy As New List(Of oblanixBets)

            Dim ctk As String = String.Empty
            Dim ctr As Double

            Dim trkcode As String = String.Empty
            Dim trkdescription As String = String.Empty
            Dim extfileid As String = String.Empty
            Dim cupbrc As String = String.Empty
            Dim atgtsn As String = String.Empty
            Dim cdol As String = String.Empty
            Dim bamt As String = String.Empty

            Dim pay As String = String.Empty
            Dim ref As String = String.Empty

            Dim ds As DataSet


            dgvOblanix.DataSource = Nothing
            dgvOblanix.ForeColor = Color.Black
            ' The balance view sized its columns to their cells; these columns take the widths set below.
            dgvOblanix.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None


            ' With generation off, only the nine columns added below appear. Each one takes its
            ' value from the item property named by its DataPropertyName.
            dgvOblanix.AutoGenerateColumns = False
            dgvOblanix.Columns.Clear()

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "tid"
            dcol.DataPropertyName = "tid"
            dcol.HeaderText = "tid"
            dcol.Width = 30
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "trk"
            dcol.DataPropertyName = "trk"
            dcol.HeaderText = "trk"
            dcol.Width = 100
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "idx"
            dcol.DataPropertyName = "idx"
            dcol.HeaderText = "idx"
            dcol.Width = 100
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "cup"
            dcol.DataPropertyName = "cup"
            dcol.HeaderText = "cup"
            dcol.Width = 80
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "asn"
            dcol.DataPropertyName = "asn"
            dcol.HeaderText = "asn"
            dcol.Width = 100
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "dol"
            dcol.DataPropertyName = "dol"
            dcol.HeaderText = "dol"
            dcol.Width = 100
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "amt"
            dcol.DataPropertyName = "amt"
            dcol.HeaderText = "amt"
            dcol.Width = 140
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "pay"
            dcol.DataPropertyName = "pay"
            dcol.HeaderText = "pay"
            dcol.Width = 140
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOblanix.Columns.Add(dcol)

            dcol = New DataGridViewTextBoxColumn()
            dcol.Name = "rfd"
            dcol.DataPropertyName = "rfd"
            dcol.HeaderText = "rfd"
            dcol.Width = 140
            dcol.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            dcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOblanix.Columns.Add(dcol)

            ' Indices 0 to 8 are the nine columns in the order they were added above.
            dgvOblanix.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOblanix.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable

            ' The query takes lid, t.org, t.grp and the dates just chosen.
            ttx = wsd.oblanixTransactions(lid, t.org, t.grp, sdt, edt)

            ' Only the first ntx entries of trx are read. When ntx is 0 the loop is skipped and an
            ' empty list is bound.
            For ntrx = 0 To ttx.ntx - 1
                ctk = ttx.trx(ntrx).ser
                ds = New DataSet
                ' Each transaction's ser must parse as an Integer to key the coupon lookup. Any
                ' other text throws and ends the whole listing in the catch below.
                ds = wsd.oblanixCustomerCoupons(Integer.Parse(ctk))
                ' A transaction with no coupon rows adds nothing, and one with several coupons
                ' adds one grid row for each.
                If ds.Tables(0).Rows.Count > 0 Then
                    For Each dr As DataRow In ds.Tables(0).Rows
                        trkcode = dr("TrackCode").ToString
                        trkdescription = dr("TrackDescription").ToString
                        extfileid = dr("ExternalBatchFileId").ToString
                        cupbrc = dr("CustomerCoupon").ToString
                        atgtsn = dr("ATGTSN").ToString
                        cdol = dr("ComboPrice").ToString
                        ' Double.Parse and "N" both use the current culture. For example, 1234.5
                        ' becomes "1,234.50" under en-US. A DBNull price, pay or refund is left
                        ' as an empty string.
                        If Not IsDBNull(dr("ComboPrice")) Then
                            ctr = Double.Parse(cdol)
                            cdol = ctr.ToString("N")
                        End If
                        ' BetAmount is parsed without the DBNull check used for the other amounts.
                        ' A DBNull value gives an empty string, Double.Parse throws on it, and the
                        ' listing ends in the catch.
                        bamt = dr("BetAmount").ToString
                        ctr = Double.Parse(bamt)
                        bamt = ctr.ToString("N")
                        pay = dr("Pay").ToString
                        If Not IsDBNull(dr("Pay")) Then
                            ctr = Double.Parse(pay)
                            pay = ctr.ToString("N")
                        End If
                        ref = dr("Refund").ToString
                        If Not IsDBNull(dr("Refund")) Then
                            ctr = Double.Parse(ref)
                            ref = ctr.ToString("N")
                        End If
                        ' Every amount is already formatted text at this point, so the grid
                        ' displays it exactly as built here.
                        bdy.Add(New oblanixBets(trkcode, trkdescription, extfileid, cupbrc, atgtsn, cdol, bamt, pay, ref))
                     Next
                End If
            Next

            ' Binding happens only after every row is built. If any step above throws, the grid
            ' keeps the nine empty columns and shows no rows.
            dgvOblanix.DataSource = bdy

        Catch ex As Exception
            ' Unlike the balance view, which fails silently, errors here are shown to the user
            ' before the cursor is restored.
            MessageBox.Show(ex.Message, "View Bet History")
        End Try

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "HISTORY"
    Private Sub btnOblanixHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOblanixHistory.Click
        ' As in the bets view, a cancelled dialog returns at once and the chosen dates go to the
        ' shared sdt and edt.
        If Not Qa.Answer("", Qax.Presets.twoDatesOK, "Print Transaction History", 10, 10, 408, 496) Then
            Exit Sub
        Else
            sdt = Qa.sDate
            edt = Qa.eDate
        End If
  
        ' The print call takes no arguments, so the dates reach it only through the values set
        ' just above.
        PrintReport.PrintOblanixBetView()
    End Sub

#End Region
  

    Private Sub btnCloseOblanixInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseOblanixInfo.Click
        ' The close button only raises the event and leaves the actual removal to its handlers.
        RaiseEvent atgControlRemove()
    End Sub

    Private Sub ctlOblanix_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlRemoved

    End Sub
End Class
