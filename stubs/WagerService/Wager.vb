' Stand-in for the wagering server: one method for each call of MeldeVik.Service1, each answer
' computed from the request, WagerData.xml and the bets and vouchers kept for this run.
Imports System.Data
Imports System.IO
Imports System.Xml.Serialization

Public Class Wager
    Private ReadOnly data As WagerData
    Private ReadOnly bets As New List(Of transactioninfo)
    Private ReadOnly vouchers As New List(Of Voucher)
    ''' <summary>Uploaded transaction files, by lid and file name.</summary>
    Public ReadOnly synced As New Dictionary(Of String, String)
    ''' <summary>The community of the request's address (wsATR.asmx is ATR); empty for the default one.</summary>
    Public Community As String = ""
    ''' <summary>
    ''' The program runs from this time on: a track's current race goes off when its MTP from the
    ''' data file has passed, and each later race 15 minutes after the one before.
    ''' </summary>
    Public Started As DateTime = DateTime.Now

    Public Sub New(ByVal d As WagerData)
        data = d
    End Sub

    Private Shared ReadOnly Property Today As String
        Get
            Return DateTime.Today.ToString("yyyy-MM-dd")
        End Get
    End Property

#Region " helpers "
    Private Shared Function Clone(Of T)(ByVal o As T) As T
        Dim s As XmlSerializer = Program.Serializer(GetType(T), "c")
        Dim ms As New MemoryStream
        s.Serialize(ms, o)
        ms.Position = 0
        Return s.Deserialize(ms)
    End Function

    Private Function FindTerminal(ByVal lid As Long) As Terminal
        Return data.terminals.FirstOrDefault(Function(x) x.lid = lid AndAlso (Community = "" OrElse String.Equals(x.cmy, Community, StringComparison.OrdinalIgnoreCase)))
    End Function

    Private Function FindVoucher(ByVal vid As Long) As Voucher
        Return vouchers.FirstOrDefault(Function(x) x.vid = vid)
    End Function

    Private Function FindTrack(ByVal tid As String) As tracksinfo
        Dim tk As tracksinfo = data.tracks.FirstOrDefault(Function(x) x.tid = tid)
        Return If(tk Is Nothing, Nothing, Progress(tk))
    End Function

    ''' <summary>The track as it stands now: current race, minutes to post and done flag.</summary>
    Private Function Progress(ByVal tk As tracksinfo) As tracksinfo
        Dim c As tracksinfo = Clone(tk)
        If c.crc = 0 OrElse c.dun <> 0 Then Return c
        Dim e As Integer = CInt(Math.Floor((DateTime.Now - Started).TotalMinutes))
        Dim run As Integer = If(e > tk.mtp, 1 + (e - tk.mtp - 1) \ 15, 0)
        c.crc = tk.crc + run
        c.mtp = tk.mtp + run * 15 - e
        If c.crc > c.nrs Then
            c.crc = c.nrs : c.dun = 1 : c.mtp = 0
        End If
        Return c
    End Function

    Private Function RacesOf(ByVal tid As String) As raceinfo()
        Dim r As Races = data.races.FirstOrDefault(Function(x) x.rac(0).tid = tid)
        Return If(r Is Nothing, New raceinfo() {}, r.rac)
    End Function

    Private Function FindRace(ByVal tid As String, ByVal rac As Integer) As raceinfo
        Return RacesOf(tid).FirstOrDefault(Function(x) x.rac = rac)
    End Function

    ''' <summary>A race is official once the track has moved past it or is done.</summary>
    Private Function Finished(ByVal tid As String, ByVal rac As Integer) As Boolean
        Dim tk As tracksinfo = FindTrack(tid)
        Return tk IsNot Nothing AndAlso (tk.dun = 1 OrElse rac < tk.crc)
    End Function

    Private Function IsOpen(ByVal tid As String, ByVal rac As Integer) As Boolean
        Dim tk As tracksinfo = FindTrack(tid)
        Return tk IsNot Nothing AndAlso tk.dun = 0 AndAlso tk.crc > 0 AndAlso rac >= tk.crc
    End Function

    Private Function FindResult(ByVal tid As String, ByVal rac As Integer) As RaceResult
        Return data.results.FirstOrDefault(Function(x) x.res(0).tid = tid AndAlso x.res(0).rac = rac)
    End Function

    Private Shared Function InRange(ByVal dat As String, ByVal sdt As String, ByVal edt As String) As Boolean
        Return (String.IsNullOrEmpty(sdt) OrElse String.CompareOrdinal(dat, sdt) >= 0) AndAlso (String.IsNullOrEmpty(edt) OrElse String.CompareOrdinal(dat, edt) <= 0)
    End Function

    Private Shared Function List(ByVal exm As String, ByVal lid As Long, ByVal rows As IEnumerable(Of transactioninfo)) As Transactions
        Dim r As New Transactions With {.exm = exm, .lid = lid, .trx = rows.ToArray}
        r.ntx = r.trx.Length
        Return r
    End Function

    ''' <summary>
    ''' The dividend of a win, place or show bet: each of its runners that finished first (win),
    ''' in the first two (place) or in the first three (show) pays that row's dividend per unit.
    ''' An exacta or trifecta whose combinations hold the winning order of its result row pays
    ''' that row's dividend per unit. Other pools pay nothing here.
    ''' </summary>
    Private Function Dividend(ByVal b As transactioninfo) As Double
        Dim res As RaceResult = FindResult(b.tid, b.rac)
        If res Is Nothing Then Return 0
        Dim places As Integer
        Select Case b.tps.ToUpper
            Case "WN", "WIN" : places = 1
            Case "PL", "PLC" : places = 2
            Case "SH", "SHW" : places = 3
            Case "EX", "TR"
                Dim row As raceresultinfo = res.res.FirstOrDefault(Function(x) x.tps.ToUpper = b.tps.ToUpper)
                If row Is Nothing OrElse Not Covers(b.txt, b.box, row.txt.Split("-"c)) Then Return 0
                Return Math.Round(Val(row.pay) * b.dol, 2)
            Case Else : Return 0
        End Select
        Dim pay As Double = 0
        For Each post As String In b.txt.Split(","c)
            For Each row As raceresultinfo In res.res.Take(5)
                If row.txt.Trim = post.Trim AndAlso Val(row.fin) >= 1 AndAlso Val(row.fin) <= places Then
                    pay += Val(If(places = 1, row.win, If(places = 2, row.plc, row.shw))) * b.dol
                End If
            Next
        Next
        Return Math.Round(pay, 2)
    End Function

    ''' <summary>
    ''' Whether a ticket's combinations hold the winning order, as the terminal counts them: legs
    ''' split by "/", runners in a leg by ",", "#" (ALL) for every runner. KEY takes each place
    ''' from its own leg; BOX takes the places in any order from one leg, or across two legs; a
    ''' straight bet names the order in its one leg.
    ''' </summary>
    Private Shared Function Covers(ByVal txt As String, ByVal prm As String, ByVal won() As String) As Boolean
        Dim legs()() As String = txt.Split("/"c).Select(Function(l) l.Split(","c).Select(Function(p) p.Trim).ToArray).ToArray
        Dim has As Func(Of Integer, String, Boolean) = Function(i, p) i < legs.Length AndAlso (legs(i).Contains(p) OrElse legs(i).Contains("#"))
        Select Case prm
            Case "KEY"
                Return Enumerable.Range(0, won.Length).All(Function(i) has(i, won(i)))
            Case "BOX"
                If legs.Length = 1 Then Return won.All(Function(p) has(0, p))
                Return (has(0, won(0)) AndAlso has(1, won(1))) OrElse (has(1, won(0)) AndAlso Not has(0, won(0)) AndAlso has(0, won(1)))
            Case Else
                Return legs(0).Take(won.Length).SequenceEqual(won)
        End Select
    End Function
#End Region

#Region " terminal and program "
    Public Function GetTerminalRecord(ByVal lid As Long) As Terminal
        Dim t As Terminal = FindTerminal(lid)
        If t Is Nothing Then Return New Terminal With {.exm = "TERMINAL " & lid.ToString & " NOT FOUND"}
        t.exm = "success"
        t.dat = Today
        Return t
    End Function

    Public Function GetTerminalShop(ByVal loc As String) As TerminalShop
        Dim s As shop = data.shops.FirstOrDefault(Function(x) String.Equals(x.acc, loc.TrimStart("-"c), StringComparison.OrdinalIgnoreCase))
        If s Is Nothing Then Return New TerminalShop With {.exm = "SHOP " & loc & " NOT FOUND", .trm = New shop}
        Return New TerminalShop With {.exm = "success", .trm = s}
    End Function

    Public Function SetTerminalFlag(ByVal lid As Long, ByVal flg As Integer) As String
        Dim t As Terminal = FindTerminal(lid)
        If t Is Nothing Then Return "TERMINAL " & lid.ToString & " NOT FOUND"
        t.flg = flg
        Return "success"
    End Function

    Public Function TerminalUpdateVersion(ByVal lid As String, ByVal ver As String) As String
        Dim t As Terminal = FindTerminal(Val(lid))
        If t Is Nothing Then Return "TERMINAL " & lid & " NOT FOUND"
        t.kal = ver
        Return "success"
    End Function

    Public Function GetPools() As Pools
        data.pools.exm = "success"
        data.pools.nps = data.pools.pl.Length
        Return data.pools
    End Function

    Public Function GetVideoList() As VideoList
        data.videos.exm = "success"
        data.videos.nvid = data.videos.vid.Length
        Return data.videos
    End Function

    Public Function GetBalance(ByVal lid As Long) As balance
        Dim t As Terminal = FindTerminal(lid)
        If t IsNot Nothing Then Return New balance With {.exm = "success", .bal = t.bal.ToString("0.00")}
        Dim v As Voucher = FindVoucher(lid)
        If v IsNot Nothing Then Return New balance With {.exm = "success", .bal = v.bal.ToString("0.00")}
        Return New balance With {.exm = "ACCOUNT " & lid.ToString & " NOT FOUND", .bal = "0"}
    End Function

    Public Function GetTracks(ByVal lid As Long) As Tracks
        Dim t As Terminal = FindTerminal(lid)
        If t Is Nothing Then Return New Tracks With {.exm = "TERMINAL " & lid.ToString & " NOT FOUND"}
        Dim trk() As tracksinfo = data.tracks.Select(Function(x) Progress(x)).ToArray
        For i As Integer = 0 To trk.Length - 1
            trk(i).tdx = i + 1
            trk(i).dat = Today
        Next
        Return New Tracks With {.exm = "success", .bal = t.bal.ToString("0.00"), .job = t.job, .tx1 = t.tx1, .tx2 = t.tx2, .nts = trk.Length, .trk = trk}
    End Function

    ''' <summary>Races and their runners from index 1, as the terminal reads them.</summary>
    Public Function GetRaces(ByVal tid As String) As Races
        Dim rs() As raceinfo = RacesOf(tid)
        If rs.Length = 0 Then Return New Races With {.exm = "no races"}
        Dim out As New List(Of raceinfo) From {Nothing}
        For Each r As raceinfo In rs
            Dim c As raceinfo = Clone(r)
            c.dat = Today
            c.ptm = Today & " " & r.ptm
            ' A soccer match's date (its empty dst) is the day of the program.
            If String.IsNullOrEmpty(r.dst) Then c.dst = Today
            c.nrn = r.ent.Length
            c.ent = New runnersinfo() {Nothing}.Concat(r.ent).ToArray
            out.Add(c)
        Next
        Return New Races With {.exm = "success", .nrs = rs.Length, .rac = out.ToArray}
    End Function

    Public Function GetScratches(ByVal tid As String, ByVal dat As String, ByVal crc As Integer, ByVal nrs As Integer) As Races
        Dim rs() As raceinfo = RacesOf(tid)
        If rs.Length = 0 Then Return New Races With {.exm = "no races"}
        Return New Races With {.exm = "success", .nrs = rs.Length, .rac = rs.Select(Function(r) New raceinfo With {.rac = r.rac, .run = r.run, .scr = r.scr}).ToArray}
    End Function

    Public Function GetRaceResult(ByVal tid As String, ByVal dat As String, ByVal rac As Integer) As RaceResult
        Dim r As RaceResult = FindResult(tid, rac)
        If r Is Nothing OrElse Not Finished(tid, rac) Then Return New RaceResult With {.exm = "no result"}
        Dim c As RaceResult = Clone(r)
        For Each row As raceresultinfo In c.res
            row.dat = Today
        Next
        c.exm = "success"
        c.nre = c.res.Length
        c.res = New raceresultinfo() {Nothing}.Concat(c.res).ToArray
        Return c
    End Function

    Public Function GetSoccerResults(ByVal tid As String) As SoccerResults
        Dim s As SoccerResults = data.soccer.FirstOrDefault(Function(x) x.mei(0).mri(0).tid = tid)
        If s Is Nothing Then Return New SoccerResults With {.exm = "no results"}
        s.exm = "success"
        s.nei = s.mei.Length
        For Each m As SoccerResults.matchEventInfo In s.mei
            m.dat = Today
        Next
        Return s
    End Function

    Public Function ClearJobRecord(ByVal lid As Long, ByVal job As String) As String
        Dim t As Terminal = FindTerminal(lid)
        If t Is Nothing Then Return "TERMINAL " & lid.ToString & " NOT FOUND"
        t.job = If(t.job, "").Replace(job.ToLower, "").Replace(job.ToUpper, "")
        Return "success"
    End Function

    Public Function SyncFile(ByVal cmy As String, ByVal lid As Long, ByVal fil As String, ByVal txt As String) As String
        synced(lid.ToString & "/" & fil) = txt
        Return "success"
    End Function
#End Region

#Region " bets "
    ''' <summary>
    ''' Takes a bet on an open race and an offered pool within the balance of the terminal, or of
    ''' the voucher whose id is given as lid.
    ''' </summary>
    Public Function PlaceBetX(ByVal lid As Long, ByVal bet As BetReply, ByVal exr As Double) As BetReply
        Dim t As Terminal = FindTerminal(lid)
        Dim v As Voucher = FindVoucher(lid)
        Dim race As raceinfo = FindRace(bet.tid, bet.rac)
        Dim bal As Double = If(t IsNot Nothing, t.bal, If(v IsNot Nothing, v.bal, 0))
        bet.amt = Math.Round(bet.amt, 2)
        If t Is Nothing AndAlso v Is Nothing Then
            bet.exm = "ACCOUNT " & lid.ToString & " NOT FOUND"
        ElseIf race Is Nothing Then
            bet.exm = "NO RACE " & bet.rac.ToString & " AT " & bet.trk
        ElseIf Not IsOpen(bet.tid, bet.rac) Then
            bet.exm = "RACE " & bet.rac.ToString & " IS CLOSED"
        ElseIf Not race.pls.ToUpper.Split(","c).Contains(If(bet.tps, "").ToUpper) Then
            bet.exm = "POOL " & bet.tps & " NOT OFFERED IN RACE " & bet.rac.ToString
        ElseIf bet.amt <= 0 Then
            bet.exm = "NO STAKE"
        ElseIf bet.amt > bal Then
            bet.exm = "INSUFFICIENT BALANCE " & bal.ToString("0.00")
        Else
            bal = Math.Round(bal - bet.amt, 2)
            If t IsNot Nothing Then t.bal = bal Else v.bal = bal
            bet.ser = (100001 + bets.Count).ToString
            bet.dat = Today
            bet.btm = DateTime.Now.ToString("HH:mm:ss")
            bet.bal = bal
            bet.tpl = race.pll.Split(","c)(Array.IndexOf(race.pls.ToUpper.Split(","c), bet.tps.ToUpper))
            bet.stx = 0 : bet.wtx = 0 : bet.tot = 0
            bet.cid = If(v IsNot Nothing, v.cid, 0)
            bet.exm = "success"
            Dim owner As Terminal = If(t, FindTerminalOfVoucher(v))
            bets.Add(New transactioninfo With {.exm = "success", .cmy = owner.cmy, .org = owner.org, .grp = owner.grp, .ven = owner.ven,
                .lid = lid, .tid = bet.tid, .trk = bet.trk, .ser = bet.ser, .dat = bet.dat, .btm = bet.btm, .sig = bet.sig,
                .rac = bet.rac, .exr = CSng(exr), .dol = bet.dol, .won = bet.won, .tps = bet.tps, .txt = bet.txt, .amt = bet.amt,
                .sts = "open", .flg = 1, .spt = bet.spt, .cnt = bet.cnt, .cid = bet.cid, .bal = bal.ToString("0.00"), .box = bet.prm, .vns = ""})
        End If
        Return bet
    End Function

    Private Function FindTerminalOfVoucher(ByVal v As Voucher) As Terminal
        Return data.terminals.First(Function(x) x.lid = v.lid)
    End Function

    ''' <summary>
    ''' Cancel refunds an open race's bet once. Cashing settles an official race's bet once: a
    ''' winner is paid (flg 2), a loser or an unfinished race is only shown.
    ''' </summary>
    Public Function GetBetStatus(ByVal lid As Long, ByVal ven As String, ByVal dat As String, ByVal ser As String, ByVal cancel As Boolean) As transactioninfo
        Dim b As transactioninfo = bets.FirstOrDefault(Function(x) x.ser = ser.Trim)
        If b Is Nothing Then Return New transactioninfo With {.exm = "TICKET " & ser & " NOT FOUND"}
        If b.sts <> "open" Then Return New transactioninfo With {.exm = "TICKET ALREADY " & b.sts.ToUpper}
        Dim t As Terminal = FindTerminal(b.lid)
        Dim v As Voucher = FindVoucher(b.lid)
        If cancel Then
            If Not IsOpen(b.tid, b.rac) Then Return New transactioninfo With {.exm = "RACE " & b.rac.ToString & " IS CLOSED, NO CANCEL"}
            b.sts = "cancelled" : b.rfd = b.amt : b.flg = 2
            ' The terminal's job b has it fetch its balance again on its next cycle.
            If t IsNot Nothing Then t.bal += b.amt : t.job &= "b" Else v.bal += b.amt
        ElseIf Finished(b.tid, b.rac) Then
            b.pay = Dividend(b)
            If b.pay > 0 Then
                b.sts = "paid" : b.flg = 2
            Else
                b.sts = "lost" : b.flg = 3
            End If
        Else
            Dim shown As transactioninfo = Clone(b)
            shown.exm = "success"
            Return shown
        End If
        b.cdt = Today : b.ctm = DateTime.Now.ToString("HH:mm:ss")
        b.ldx = lid : b.vns = ven
        b.bal = If(t IsNot Nothing, t.bal, v.bal).ToString("0.00")
        Return Clone(b)
    End Function
#End Region

#Region " vouchers "
    Public Function RequestVoucher(ByVal lid As Long, ByVal amt As Double) As Voucher
        Dim t As Terminal = FindTerminal(lid)
        If t Is Nothing Then Return New Voucher With {.exm = "TERMINAL " & lid.ToString & " NOT FOUND"}
        If amt <= 0 Then Return New Voucher With {.exm = "AMOUNT MUST BE GREATER THAN 0"}
        Dim n As Integer = vouchers.Count
        Dim v As New Voucher With {.exm = "success", .vid = 50001 + n, .cid = 700001 + n, .lid = lid, .org = t.org, .grp = t.grp, .ven = t.ven,
            .acc = t.acc, .pin = ((50001 + n) Mod 10000).ToString("0000"), .sdt = DateTime.Now, .edt = DateTime.Now, .amt = Math.Round(amt, 2), .bal = Math.Round(amt, 2), .flg = 1}
        vouchers.Add(v)
        Return v
    End Function

    Public Function cancelVoucher(ByVal cid As Long) As String
        Dim v As Voucher = vouchers.FirstOrDefault(Function(x) x.cid = cid)
        If v Is Nothing Then Return "VOUCHER NOT FOUND"
        If v.bal <> v.amt Then Return "VOUCHER IN USE"
        vouchers.Remove(v)
        Return "success"
    End Function

    ''' <summary>Pays out up to the voucher's balance; flg 2 when there is nothing to pay.</summary>
    Public Function cashOut(ByVal vid As Long, ByVal cid As Long, ByVal lid As Long, ByVal amt As Double) As Voucher
        Dim v As Voucher = FindVoucher(vid)
        If v Is Nothing OrElse v.cid <> cid Then Return New Voucher With {.exm = "VOUCHER NOT FOUND", .flg = 2}
        Dim pay As Double = Math.Round(Math.Min(amt, v.bal), 2)
        v.bal = Math.Round(v.bal - pay, 2)
        v.pay += pay
        v.edt = DateTime.Now
        v.ldx = lid
        Dim r As Voucher = Clone(v)
        r.pay = pay
        r.flg = If(pay > 0, 1, 2)
        Return r
    End Function

    ''' <summary>A customer's paid bets of 600 or more that still wait for their W2G form.</summary>
    Public Function findW2gTransactions(ByVal cid As Long) As Transactions
        Return List("success", 0, bets.Where(Function(x) x.cid = cid AndAlso x.pay >= 600 AndAlso x.w2g <> 2))
    End Function

    Public Function resolveW2gTransaction(ByVal vid As Long, ByVal cid As Long) As String
        Dim w = bets.Where(Function(x) x.cid = cid AndAlso x.lid = vid AndAlso x.pay >= 600 AndAlso x.w2g <> 2).ToList
        If w.Count = 0 Then Return "NO W2G TRANSACTIONS"
        w.ForEach(Sub(x) x.w2g = 2)
        Return "success"
    End Function
#End Region

#Region " reports "
    Public Function GetTransactions(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String) As Transactions
        Return List("success", lid, bets.Where(Function(x) x.lid = lid AndAlso InRange(x.dat, sdt, edt)))
    End Function

    Public Function GetCIDTransactions(ByVal cid As String, ByVal sdt As String, ByVal edt As String) As Transactions
        Return List("success", 0, bets.Where(Function(x) x.cid = Val(cid) AndAlso InRange(x.dat, sdt, edt)))
    End Function

    Public Function GetCashReport(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sdt As String, ByVal edt As String) As Transactions
        Return GetTransactions(lid, org, grp, sdt, edt)
    End Function

    Public Function GetCashFlow(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sdt As String, ByVal edt As String) As CashFlow
        Dim tx = bets.Where(Function(x) x.lid = lid AndAlso InRange(x.dat, sdt, edt)).ToList
        Dim vs = vouchers.Where(Function(x) x.lid = lid AndAlso InRange(x.sdt.ToString("yyyy-MM-dd"), sdt, edt)).ToList
        Dim f As New CashFlow With {.amt = tx.Sum(Function(x) x.amt), .pay = tx.Sum(Function(x) x.pay), .rfd = tx.Sum(Function(x) x.rfd),
            .stx = tx.Sum(Function(x) x.stx), .wtx = tx.Sum(Function(x) x.wtx), .vin = vs.Sum(Function(x) x.amt), .vot = vs.Sum(Function(x) x.pay)}
        f.tam = f.amt + f.stx
        f.tpy = f.pay + f.rfd + f.ppy + f.prf
        f.gam = f.tam + f.vin
        f.gpy = f.tpy + f.vot
        f.dif = f.gam - f.gpy
        Return f
    End Function

    Public Function GetVoucherReport(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sdt As String, ByVal edt As String) As Vouchers
        Dim vs() As Voucher = vouchers.Where(Function(x) x.lid = lid AndAlso InRange(x.sdt.ToString("yyyy-MM-dd"), sdt, edt)).ToArray
        Return New Vouchers With {.exm = "success", .nov = vs.Length, .vcr = vs}
    End Function

    Public Function oblanixTransactions(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String) As Transactions
        Return GetTransactions(lid, org, grp, sdt, edt)
    End Function

    Public Function oblanixAccountBalance(ByVal cid As Integer) As DataSet
        Dim ds As New DataSet("Account")
        Dim tb As DataTable = ds.Tables.Add("Account")
        For Each c As String In {"CustomerId", "Name", "Balance", "RebateAccount"}
            tb.Columns.Add(c)
        Next
        Dim a As WagerData.account = data.accounts.FirstOrDefault(Function(x) x.cid = cid)
        If a IsNot Nothing Then tb.Rows.Add(a.cid.ToString, a.nam, a.bal.ToString("0.00"), "")
        Return ds
    End Function

    ''' <summary>The coupon lines of the bet whose serial is given.</summary>
    Public Function oblanixCustomerCoupons(ByVal cid As Integer) As DataSet
        Dim ds As New DataSet("Coupons")
        Dim tb As DataTable = ds.Tables.Add("Coupons")
        For Each c As String In {"TrackCode", "TrackDescription", "ExternalBatchFileId", "CustomerCoupon", "ATGTSN", "ComboPrice", "BetAmount", "Pay", "Refund"}
            tb.Columns.Add(c)
        Next
        For Each b As transactioninfo In bets.Where(Function(x) x.ser = cid.ToString)
            tb.Rows.Add(b.tid, b.trk, b.dat, b.ser, b.tps & " " & b.txt, b.dol.ToString("0.00"), b.amt.ToString("0.00"), b.pay.ToString("0.00"), b.rfd.ToString("0.00"))
        Next
        Return ds
    End Function
#End Region

End Class
