Option Compare Text
Imports rosCalendar.calSelect
Imports System.Drawing.Drawing2D
Imports System.Deployment.Application
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation
Imports System.Math
Imports System.IO
Imports System.Data
Imports System.Array
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Imports Neodynamic.SDK.Barcode
Imports Terminals.MeldeVik
''' <summary>
''' Option Compare Text makes every "=" and Select Case string test in this module case-insensitive,
''' so checks such as cmy = "ATR", vans &lt;&gt; "success" or sp(vx).spt = a also match differently
''' cased text; the ToUpper calls work alongside it.
''' </summary>
Module modMain

    ''' <summary>
    ''' Held in a module field for the life of the process so the named mutex stays owned and a
    ''' second launch finds it taken.
    ''' </summary>
    Private objMutex As Threading.Mutex
    Public trkArray As ArrayList 'list of untreated tracks
    Public runnerPosts As ArrayList 'list of posts for current race
    ''' <summary>
    ''' Filled in Main at indexes 1 to 4 with a sport code letter and its name; index 0 is left
    ''' empty, and SportName scans only slots 1 to 4.
    ''' </summary>
    Public sp() As sportinfo
    Structure sportinfo
        Dim sdx As Integer
        Dim spt As String
        Dim vsp As String
    End Structure
    Structure AllPoolsInfo
        Dim pdx As Integer
        Dim tps As String
        Dim tpl As String
    End Structure


    'global definitions
    Public Event raceDone(ByVal n As Integer)
    ''' <summary>
    ''' raceDone, raceZero and addTrack carry a slot index into di.tk and are raised from
    ''' GetWASPTracks; systemInit carries a flag and banner text and is raised from DoJob.
    ''' </summary>
    Public Event raceZero(ByVal n As Integer)
    Public Event addTrack(ByVal n As Integer)
    Public Event systemInit(ByVal b As Boolean, ByVal a As String)

    Public errorMessageDelaySeconds As Integer = 3
    'global class variables declared once
    Dim shop As New TerminalShop
    ''' <summary>
    ''' Set True only when Main obtains a location id through the install prompts; Main then saves
    ''' Terminal.txt and sets the terminal flag through the web service.
    ''' </summary>
    Public isNew As Boolean = False
    ''' <summary>
    ''' Three-letter code that Main takes from the network deployment's update location; it decides
    ''' which install prompts run.
    ''' </summary>
    Public clickOncePath As String = String.Empty
    Public inVoucherMode As Boolean = False
    Public language As String = "en"

    'program wide shared variables
    Public wsd As New Service1
    Public VidList As New VideoList
    Public t As New MeldeVik.Terminal, bt As New MeldeVik.betinfo, ba As New balance, pi As New poolinfo 'byref objects
    ''' <summary>
    ''' lid is the location id stored in Terminal.txt; 0 means no id is stored and Main runs the
    ''' install prompts. ldd receives t.lid once the terminal record has been fetched.
    ''' </summary>
    Public lid As Int64 = 0, ldd As Int64 = 0, cmy As String = String.Empty, pay As Double = 0, rfd As Double = 0, ldx As Int64 = 0 'other vars
    Public vns As String = String.Empty, cdt As String = String.Empty, ctm As String = String.Empty, sdx As Int32 = 0 'ven,
    ''' <summary>
    ''' tdx is the di.tk slot that GetCrx and GetRdx search. spt and sig (next line) start as a
    ''' single space and are compared in GetWASPTracks to decide which tracks raise events.
    ''' </summary>
    Public spt As String = " ", tdx As Integer = 0, rdx As Integer = 0, crx As Integer = 0, tid As String = String.Empty, trk As String = String.Empty, nat As String = String.Empty 'crx is rdx when racedom is per race
    ''' <summary>
    ''' dat holds the race date of the first track last loaded; GetWASPTracks rebuilds di when the
    ''' server reports a different date.
    ''' </summary>
    Public pdx As Integer = 0, bdx As Integer = 0, dat As String = String.Empty, sig As String = " ", vsg As String = String.Empty, rac As Integer = 0, pst As Integer = 0, stl As Integer = 0
    Public tps As String = String.Empty, tpl As String = String.Empty, pmu As Double = 0, pmb As Double = 0, nts As Integer = 0, nrs As Integer = 0, nps As Integer = 0, mxr As Integer = 0
    Public nVideo As Integer = 0
    Public crc As Integer = 0, msg As String = String.Empty, ptm As String = String.Empty, mtp As String = String.Empty, nrn As Integer = 0, ans As Integer = 0, psp As String = String.Empty, sdt As String = String.Empty, edt As String = String.Empty, fxn As String = String.Empty, fxp As String = String.Empty 'from rpt submenu, report call specific variables for reading	
    Public pin As String = String.Empty 'ticket pasword required for cancel and redeem
    Public CashMode As String = String.Empty, CmyPath As String = String.Empty, RepFile As String = String.Empty, NoPreview As Boolean = False, errMsg As String = String.Empty, nPools As Int32 = 0, aPools As Int32 = 0 'pool allowed as defned by the SuperUser/Manager
    Public CashOpen As Double = 0, CashCurr As Double = 0, AccumBets As Double = 0, AccumPays As Double = 0 'Cash totals from Terminal file
    ''' <summary>
    ''' Replaced by the CASHPIN entry when TerminalInfo("GET") reads Terminal.txt.
    ''' </summary>
    Public CashDrawerPin As String = "1234" 'cash drawer access pin, CashPin in the Terminal file
    Public qsw As Boolean = False 'quick switch command to jump from reception/payout page to internets
    Public AppPath As String = String.Empty

    'program wide value type variables that can be declared with a value
    Public ToteOpen As Boolean = False 'TermA, in the sync call open the totepool
    Public OnWeb As Boolean = False 'under development test for web availability
    Public InTicket As Boolean = False 'used to jump to ticket cancel and redeem pages
    Public InReview As Boolean = False 'used to jump to cash review pages
    Public InQueueMode As Boolean = False
    Public ScratchMode As Boolean = False 'permit scratches to occur in a loop for time efficiency
    Public FieldSwitch As Boolean = False 'permit to switch runners among 2 fields
    Public InPrintMode As Boolean = False 'enable printing
    Public cashDrawerMode As Boolean = False 'prevent cash mode chnage during active session - reset when all terminals re-login at start of day
    Public SignedIn As Boolean = False

    Public DefaultImage As String = String.Empty 'default icon image
    Public LegList(10) As Integer
    Public rmx As Integer = 0
    Public rce As Integer = 0
    Public rcx As Integer = 0
    Public rlx As Integer = 0
    Public mrn As Integer = 0 'corrected by otb
    Public dol As Double = 0, amt As Double = 0 'corrected by otb
    Public prm As String = String.Empty 'async to disable race when another terminal is in pasword routine accessing same race - forces terminal to wait
    ''' <summary>
    ''' Highest filled slot in di.tk; new tracks are appended at maxIndex + 1, and resetting di sets
    ''' it back to 0.
    ''' </summary>
    Public maxIndex As Integer = 0
    Public Qa As New Qax
    ''' <summary>
    ''' tpsA and tplA are filled together by GetPools so that a code and its title share an index,
    ''' which Tps2Tpl and Tpl2Tps depend on.
    ''' </summary>
    Public tpsA As New ArrayList 'totepool list (0 1 2) in code, but is ATR (ATR AT2 AT3)
    Public tplA As New ArrayList 'totepool long title (Swinging Tree, Triple, Big Bonus)
    Public plsA As New ArrayList 'pool short (A1 A2 A3)
    Public pllA As New ArrayList 'pool long (Pick 1, 2-Trk Dbl, 3-Trk Tbl)
    Public lgsA As New ArrayList 'legs in totepool
    Public pmuA As New ArrayList 'max units
    Public pmbA As New ArrayList 'max amt

    ''' <summary>
    ''' GetWASPTracks replaces this when the date changes and fills di.tk from slot 1, each slot
    ''' holding races (rc), runners, pools and results.
    ''' </summary>
    Public di As New dataClass


    Public Ticket As New TicketInformation
    ''' <summary>
    ''' True while GetWASPTracks loads templates for newly seen tracks, making GetWASPRaces return
    ''' before it fetches scratches and results.
    ''' </summary>
    Private skipRaces As Boolean = False


    '    now are the pools by the terminal shop if different by a location within the shop then the pools selcted by those terminals
    'e.g terminals may all be set by the shop to a show both pools for the shop - multiple terminals to each location
    'but it may be desirable to show all pools in one teminal etc async also

    Public Sub Main()

        ' The named mutex serves as a single-instance guard: WaitOne(0) returns at once, and it
        ' returns False when another process already owns the mutex, in which case this launch
        ' closes its handle, shows a notice and ends.
        objMutex = New Threading.Mutex(False, "Terminals")
        If objMutex.WaitOne(0, False) = False Then
            objMutex.Close()
            objMutex = Nothing
            Qa.Answer("||Another instance is already running!", Qax.Presets.onlyOK, "TERMINALS", 900, 100, 408, 496)
            End
        End If
        Dim vans As String = String.Empty, vloc As String = String.Empty, vd As Int32 = 0

        ' All local files, namely Terminal.txt, Ticket.txt and the sync and cash folders, live
        ' under this fixed folder.
        AppPath = "C:\Terminal"
        CashMode = "ORG"



        'establish tote information codes/strings
        ReDim sp(4)
        ' Index 0 of sp stays empty so that a sport's slot matches SportIndex; for example "T" is
        ' slot 2.
        sp(1).sdx = 1 : sp(1).spt = "G" : sp(1).vsp = "Greyhound"
        sp(2).sdx = 2 : sp(2).spt = "T" : sp(2).vsp = "Thoroughbred"
        sp(3).sdx = 3 : sp(3).spt = "H" : sp(3).vsp = "Harness"
        sp(4).sdx = 4 : sp(4).spt = "J" : sp(4).vsp = "Jai Alai"

        Qa.dateFormat = "yyyy-MM-dd"

        ' This runs before wsd.Url is assigned further down, so the call uses whatever address the
        ' service object holds at that point.
        GetPools()

        ' On first run this writes a Terminal.txt with lid 0, so the GET below always finds a file
        ' and the install prompts are triggered.
        If Not File.Exists(AppPath & "\Terminal.txt") Then
            lid = 0 : cmy = "" : CashOpen = 0.0 : CashCurr = 0.0 : DefaultImage = ""
            TerminalInfo("PUT")
        End If


        TerminalInfo("GET") 'gives clues about community and lid

        'now use the version to establish a terminal setup for that community


        If ApplicationDeployment.IsNetworkDeployed Then
            ' Only for network deployments, the three characters after "wasp/" in the update
            ' address become clickOncePath; an address ending in "wasp/ATR/..." gives "ATR". IOM
            ' and PGG are then mapped to the community codes IOMT and PLE.
            Dim vad As ApplicationDeployment = ApplicationDeployment.CurrentDeployment
            clickOncePath = vad.UpdateLocation.AbsoluteUri
            clickOncePath = clickOncePath.Substring(clickOncePath.IndexOf("wasp/") + 5, 3)
            If clickOncePath = "IOM" Then clickOncePath = "IOMT"
            If clickOncePath = "PGG" Then clickOncePath = "PLE"
        End If

        ' Install path when no location id is stored: "TST" asks for a community code first, "ATR"
        ' asks straight for a shop, and anything else asks for a community code and a numeric
        ' location id. A False result from Qa.Answer in the shop loops ends the program at once;
        ' elsewhere it leaves cmy or lid empty and the check after this block ends it.
        If lid = 0 Then
            If clickOncePath = "TST" Then
                vans = "||ENTER COMMUNITY CODE"
                If Qa.Answer(vans, Qax.Presets.textOKCancel, "INSTALL TERMINAL", 600, 100, 408, 496) = False Then End
                cmy = Qa.TextOut.ToUpper.Trim
                If cmy <> "" Then
                    If cmy = "ATR" Then
                        wsd.Url = "http://" & cmy & ".wagerhost.example/ws" & cmy & ".asmx"
                        vans = "||ENTER SHOP NUMBER AND LETTER a,b or c"
                        ' Repeats until the server accepts the flag. Input not ending in a, b or c
                        ' re-prompts with the same text, while a failed SetTerminalFlag switches
                        ' the prompt to the error text.
                        Do
                            If Qa.Answer(vans, Qax.Presets.textOKCancel, "INSTALL TERMINAL", 600, 100, 408, 496) = False Then End
                            vloc = Qa.TextOut.ToUpper.Trim
                            If vloc.ToLower.EndsWith("a") Or vloc.ToLower.EndsWith("b") Or vloc.ToLower.EndsWith("c") Then
                                ' The shop is looked up with a leading "-", and its terminal's lid
                                ' becomes this terminal's location id.
                                shop = wsd.GetTerminalShop("-" & vloc)
                                lid = shop.trm.lid
                                If SetTerminalFlag(1) = "success" Then
                                    SignedIn = True
                                    isNew = True
                                    Exit Do
                                End If
                                vans = "||ERROR:- REGESTERING SHOP NUMBER"
                            End If
                        Loop Until SignedIn = True
                    Else
                        If Qa.Answer("||ENTER LOCATION ID||For Community " & cmy, Qax.Presets.textOKCancel, "", 10, 10, 408, 496) Then
                            ' The entry must be a whole number for Long.Parse to succeed.
                            lid = Long.Parse(Qa.TextOut.Trim)
                            isNew = True
                        End If
                    End If
                End If
            ElseIf clickOncePath = "ATR" Then
                cmy = clickOncePath
                wsd.Url = "http://" & cmy & ".wagerhost.example/ws" & cmy & ".asmx"
                vans = "||ENTER SHOP NUMBER AND LETTER a,b or c"
                ' Same shop registration loop as in the TST branch, used when the deployment
                ' itself reports ATR.
                Do
                    If Qa.Answer(vans, Qax.Presets.textOKCancel, "INSTALL TERMINAL", 600, 100, 408, 496) = False Then End
                    vloc = Qa.TextOut.ToUpper.Trim
                    If vloc.ToLower.EndsWith("a") Or vloc.ToLower.EndsWith("b") Or vloc.ToLower.EndsWith("c") Then
                        shop = wsd.GetTerminalShop("-" & vloc)
                        lid = shop.trm.lid
                        If SetTerminalFlag(1) = "success" Then
                            SignedIn = True
                            isNew = True
                            Exit Do
                        End If
                        vans = "|||ERROR:- REGESTERING SHOP NUMBER"
                    End If
                Loop Until SignedIn = True
            Else
                If Qa.Answer("||ENTER COMMUNITY CODE", Qax.Presets.textOKCancel, "INSTALL TERMINAL", 600, 100, 408, 496) Then
                    cmy = Qa.TextOut.ToUpper.Trim
                    If cmy <> "" Then
                        If Qa.Answer("|||ENTER LOCATION ID||For Community " & cmy, Qax.Presets.textOKCancel, "", 10, 10, 408, 496) Then
                            lid = Long.Parse(Qa.TextOut.Trim)
                            isNew = True
                        End If
                    End If
                End If
            End If
        End If

        ' Any path that left no community or no location id ends the program here.
        If cmy = "" Or lid = 0 Then End

        ' The default ticket layout is written only when Ticket.txt is missing. The logo resource
        ' name depends on the community, and for ATR the first row shows the shop's ven value.
        If File.Exists(AppPath & "\Ticket.txt") = False Then
            Ticket.Printer = "Star TSP700 Ticket Printer"
            Select Case cmy
                Case "ATR" : vans = "totepool"
                Case "IOMT" : vans = "iomtlogo"
                Case "PLE" : vans = "plelogo"
                Case "SEW" : vans = "sewlogo"
                Case "SHL" : vans = "shllogo"
            End Select
            Ticket.LogoFile = vans
            Ticket.LogoSize = "275,200"
            If cmy = "ATR" Then Ticket.row0 = shop.trm.ven Else Ticket.row0 = "SHOP NAME GOES HERE"
            Ticket.row1 = String.Empty
            Ticket.row2 = String.Empty
            Ticket.row3 = String.Empty
            Ticket.row4 = String.Empty
            Ticket.row5 = String.Empty
            Ticket.row6 = String.Empty
            Ticket.row7 = String.Empty
            Ticket.row8 = String.Empty
            Ticket.row9 = String.Empty
            TicketInfo("PUT")
        End If
        ' Reading back through TicketInfo also loads and resizes the logo via reloadTicketImage.
        TicketInfo("GET")

        ' Each community has its own service address built from cmy, and it is set here before any
        ' further service call.
        wsd.Url = "http://" & cmy & ".wagerhost.example/ws" & cmy & ".asmx"
        ' GetTerminalRecord returns t.exm, or "ex:-" followed by an exception message, so anything
        ' other than "success" stops the program with that text shown.
        vans = GetTerminalRecord()
        ldd = t.lid
        If vans <> "success" Then
            ans = CInt(Qa.Answer("|||TERMINAL RECORD||" & vans & "||TERMINAL WILL NOT OPEN", Qax.Presets.onlyOK, "TERMINAL LOGIN", 600, 100, 408, 496))
            End
        End If


        If isNew Then

            ' For a new install, a nonzero t.flg refuses this machine. Otherwise the settings are
            ' saved and the flag is set to 1, with a different notice when setting the flag does
            ' not return "success".
            If t.flg > 0 Then
                ans = CInt(Qa.Answer("||REGISTERED KEY NOT AVAILABLE||TERMINAL WILL NOT OPEN", Qax.Presets.onlyOK, "REGISTRATION", 600, 100, 408, 496))
                End
            Else
                TerminalInfo("PUT")
                If SetTerminalFlag(1) = "success" Then Qa.Answer("||TERMINAL IS NOW REGISTERED", Qax.Presets.onlyOK, "REGISTRATION", 600, 100, 408, 496) Else Qa.Answer("||TERMINAL IS NOW REGISTERED||But not flagged|Please inform Supervisor", Qax.Presets.onlyOK, "REGISTRATION", 600, 100, 408, 496)

            End If
        End If

        ' Video URLs arrive with '$' and '*' standing in for '?' and '&', and these are restored
        ' before the forms use them.
        VidList = wsd.GetVideoList()
        nVideo = VidList.nvid
        For vd = 0 To nVideo - 1
            VidList.vid(vd).url = VidList.vid(vd).url.Replace("$", "?")
            VidList.vid(vd).url = VidList.vid(vd).url.Replace("*", "&")
        Next

        ' Starts the message loop on TermA; Main returns only when that form closes.
        Application.Run(My.Forms.TermA)
    End Sub
    ''' <summary>
    ''' Plays the chime file from the Windows media folder; any failure, such as a missing file, is
    ''' swallowed.
    ''' </summary>
    Public Sub PlaySimpleSound()
        Try
            My.Computer.Audio.Play("c:\Windows\Media\chimes.wav")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' GET reads Terminal.txt as KEY = value lines into the module variables, and PUT rewrites the
    ''' file from them. Keys are trimmed and uppercased on read, so the padding that PUT writes does
    ''' not matter, and unknown keys are ignored.
    ''' </summary>
    Public Sub TerminalInfo(ByVal a As String)
        If a.ToUpper = "GET" Then

            Try
                If File.Exists(AppPath & "\Terminal.txt") Then
                    Dim vsr As StreamReader = File.OpenText(AppPath & "\Terminal.txt")
                    Dim vln, vtk, vda As String
                    While vsr.Peek() <> -1
                        vln = vsr.ReadLine()
                        vtk = vln.Substring(0, vln.IndexOf("=")).Trim.ToUpper
                        vda = vln.Substring(vln.IndexOf("=") + 1).Trim
                        Select Case vtk
                            ' lid is Int64 while vda is a string, so this depends on implicit
                            ' conversion and needs numeric text.
                            Case "LID" : lid = vda
                            Case "CMY" : cmy = vda
                            ' On text it cannot parse, TryParse stores 0 instead of throwing.
                            Case "CASHOPEN" : Double.TryParse(vda, CashOpen)
                            Case "CASHCURR" : Double.TryParse(vda, CashCurr)
                            Case "DEFAULTIMAGE" : DefaultImage = vda
                            Case "CASHPIN" : CashDrawerPin = vda
                        End Select
                    End While
                    vsr.Close()
                End If

            Catch ex As FieldAccessException
                MsgBox(ex.Message)
            End Try

        ElseIf a.ToUpper = "PUT" Then

            ' The sync and cash subfolders are created only together with a missing AppPath; an
            ' existing AppPath is left as it is.
            If Not Directory.Exists(AppPath) Then
                Directory.CreateDirectory(AppPath)
                Directory.CreateDirectory(AppPath & "\sync")
                Directory.CreateDirectory(AppPath & "\cash")
            End If

            Dim vwr As StreamWriter
            Try
                ' StreamWriter replaces the whole file, so every key is written on each PUT.
                vwr = New StreamWriter(AppPath & "\Terminal.txt")
                vwr.WriteLine("Lid     = " & lid.ToString)
                vwr.WriteLine("Cmy     = " & cmy)
                vwr.WriteLine("CashOpen= " & CashOpen.ToString)
                vwr.WriteLine("CashCurr= " & CashCurr.ToString)
                vwr.WriteLine("DefaultImage= " & DefaultImage)
                vwr.WriteLine("CashPin = " & CashDrawerPin)
                vwr.Close()
            Catch ex As FieldAccessException
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Replaces t with the service's record for lid and returns its exm status, then rounds exo to
    ''' 5 decimals. Any exception yields "ex:-" plus its message, so callers only compare against
    ''' "success".
    ''' </summary>
    Public Function GetTerminalRecord() As String

        GetTerminalRecord = ""
        Try
            t = wsd.GetTerminalRecord(lid)
            GetTerminalRecord = t.exm
            t.exo = Round(t.exo, 5)
        Catch ex As Exception
            GetTerminalRecord = "ex:-" & ex.Message
        End Try

    End Function
    ''' <summary>
    ''' Rebuilds tpsA and tplA side by side from wsd.GetPools, taking entry i of both lists from
    ''' pl(i). The lists are cleared only after the call returns, so a failed call keeps the
    ''' previous contents and passes the error to Qa.Answer.
    ''' </summary>
    Public Sub GetPools() 'HERE IS A VB NET TECHNIQUE FOR RELOADING SORTED INDEPENDANT ARRAYLISTS
        Dim vpx As Int32
        Try
            Dim vpools As New Pools
            vpools = wsd.GetPools 'pools sorted with terminal shops poollist
            tpsA.Clear() : tplA.Clear()
            For vpx = 0 To vpools.nps - 1 'all pools sorted within terminal shop's poollist
                tpsA.Add(vpools.pl(vpx).tps)
                tplA.Add(vpools.pl(vpx).tpl)
            Next
        Catch ex As Exception
            ans = CInt(Qa.Answer("OOPS!||POOLS||" & ex.Message, Qax.Presets.onlyOK, "", 10, 10, 408, 496))
        End Try

    End Sub
    ''' <summary>
    ''' Sends flag n for lid and returns the service's reply, or the exception message when the call
    ''' fails; callers treat only "success" as done.
    ''' </summary>
    Public Function SetTerminalFlag(ByVal n As Integer) As String
        Try
            SetTerminalFlag = wsd.SetTerminalFlag(lid, n) 'pre-load the bybet,byref objects so they are ready for action

        Catch ex As Exception
            SetTerminalFlag = ex.Message
        End Try

    End Function
    ''' <summary>
    ''' Merges the server's track list into di. A new track id gets a new slot, and existing slots
    ''' get their race state, pools and odds refreshed. raceDone and raceZero are tested against the
    ''' values stored before this refresh. Newly seen tracks whose tid starts with "0" then get race
    ''' templates via GetWASPRaces, and DoJob runs the pending server jobs. Any exception shows a
    ''' two-second network delay message.
    ''' </summary>
    Public Sub GetWASPTracks()

        Dim vtdx, vcrc, vrdx, vrf, vrn, vpts, vpls As Int32
        Dim vs As String
        Dim valx2 As ArrayList, vsa As String(), vpa As String(), vpl As poolinfo, t1 As Object

        vs = "" : vrf = 0 : vcrc = 0
        valx2 = New ArrayList

        Try
            Dim tr As Tracks = wsd.GetTracks(lid)
            ' Nothing is updated unless the service reports success.
            If tr.exm = "success" Then
                t.job = tr.job
                t.tx1 = tr.tx1
                t.tx2 = tr.tx2
                ' di is rebuilt when the first track's date differs from dat, as on a new day, or
                ' when the server now lists fewer tracks than the slots in use; slots are then
                ' reassigned from 1.
                If IsNothing(dat) Or tr.trk(0).dat <> dat Or maxIndex > tr.nts Then
                    'preload all tracks
                    di = New dataClass
                    ' Slot 0 is never filled, since tracks are indexed from 1; the array then
                    ' grows one slot at a time as tracks are appended below.
                    ReDim di.tk(tr.nts + 1)

                    dat = tr.trk(0).dat : di.dat = dat
                    maxIndex = 0
                    tdx = 0
                End If
                nts = tr.nts
                For vrdx = 0 To nts - 1 ' all available tracks
                    vs = tr.trk(vrdx).tid
                    ' TrackIndex returns 0 for an unknown tid, and that 0 is the signal to append
                    ' a new slot.
                    vtdx = TrackIndex(vs)
                    If vtdx = 0 Then
                        maxIndex += 1
                        vtdx = maxIndex
                        ReDim Preserve di.tk(maxIndex)
                        di.tk(vtdx) = New dataClass.trackinfo
                        di.tk(vtdx).tdx = vtdx
                        di.tk(vtdx).tid = tr.trk(vrdx).tid
                        di.tk(vtdx).sig = tr.trk(vrdx).sig
                        di.tk(vtdx).trk = tr.trk(vrdx).trk
                        di.tk(vtdx).nat = tr.trk(vrdx).nat
                        di.tk(vtdx).spt = tr.trk(vrdx).spt
                        di.tk(vtdx).nrs = tr.trk(vrdx).nrs
                        di.tk(vtdx).rcs = tr.trk(vrdx).rcs
                        di.tk(vtdx).rce = tr.trk(vrdx).rce
                        ' addTrack is raised only once sig is set and the track matches the
                        ' current sport spt and sig, or has sig "T", which passes any sig. The
                        ' same filter guards raceDone and raceZero below.
                        If sig <> Nothing Then
                            If di.tk(vtdx).spt = spt And (di.tk(vtdx).sig = sig Or di.tk(vtdx).sig = "T") Then
                                'add track or re-add track
                                RaiseEvent addTrack(vtdx) 'add track here so sig is present
                            End If
                        End If
                        ' Only tracks first seen on this call are queued, so race templates load
                        ' once per track for each rebuild of di.
                        If di.tk(vtdx).tid.StartsWith("0") Then valx2.Add(vtdx) 'create an ArrayList of races that are to be evaluated
                    End If
                    ' dun and crc are still the values from the previous call here; they are
                    ' overwritten just below, so these events describe the state before this
                    ' refresh.
                    If di.tk(vtdx).dun = 1 Then 'sometimes the race is done but fin track result has not arrived
                        If di.tk(vtdx).spt = spt And (di.tk(vtdx).sig = sig Or di.tk(vtdx).sig = "T") Then
                            RaiseEvent raceDone(vtdx)
                        End If
                    Else
                        ' A stored crc of 0 raises raceZero for a matching track that is not
                        ' marked done.
                        If di.tk(vtdx).crc = 0 Then
                            If di.tk(vtdx).spt = spt And (di.tk(vtdx).sig = sig Or di.tk(vtdx).sig = "T") Then
                                RaiseEvent raceZero(vtdx)
                            End If
                        End If
                    End If
                    di.tk(vtdx).crc = tr.trk(vrdx).crc
                    ' mtp is stored one less than the server value.
                    di.tk(vtdx).mtp = tr.trk(vrdx).mtp - 1
                    di.tk(vtdx).stp = tr.trk(vrdx).stp
                    di.tk(vtdx).dun = tr.trk(vrdx).dun
                    di.tk(vtdx).odd = tr.trk(vrdx).odd

                    vpts = 0 'poolindex = 0
                    If Not tr.trk(vrdx).ptd Is Nothing Then 'each race's totepool (maybe none)
                        ' Each totepool entry's txt is a list of "title,points" pairs separated by
                        ' ';'. For example "A,5;n/a" gives rp(0) with tpl "A" and pts "5", and
                        ' rp(1) with tpl "n/a" and pts "0". The pc and rp arrays are redimensioned
                        ' one beyond the filled index each time.
                        For Each vpl In tr.trk(vrdx).ptd
                            vrn = 0
                            ReDim Preserve di.tk(vtdx).pc(vpts + 1)
                            di.tk(vtdx).pc(vpts) = New dataClass.trackinfo.poolInfo
                            For Each t1 In vpl.txt.Split(";")
                                vpa = t1.ToString.Split(",")
                                ReDim Preserve di.tk(vtdx).pc(vpts).rp(vrn + 1)
                                di.tk(vtdx).pc(vpts).rp(vrn) = New dataClass.trackinfo.poolInfo.poolRaceInfo
                                di.tk(vtdx).pc(vpts).rp(vrn).rac = vpl.rac
                                di.tk(vtdx).pc(vpts).rp(vrn).tpl = vpa(0)
                                If vpa(0) = "n/a" Or vpa(0) = "" Then di.tk(vtdx).pc(vpts).rp(vrn).pts = "0" Else di.tk(vtdx).pc(vpts).rp(vrn).pts = vpa(1)
                                vrn += 1
                                ' DoEvents lets the form process pending messages inside these
                                ' loops, so it stays responsive during large updates.
                                System.Windows.Forms.Application.DoEvents()

                            Next
                            vpts += 1
                        Next
                    End If
                    ' Odds are copied only for a current race whose runners are already loaded.
                    ' The odd string has one comma-separated entry per post. Bare numbers get "-1"
                    ' appended, while entries holding '-' or "SC", or equal to "0", stay as they
                    ' are, so "5,3-2,SC,0" becomes "5-1", "3-2", "SC" and "0". Entries beyond the
                    ' race's nrn are ignored.
                    If di.tk(vtdx).crc > 0 Then 'race is not a (is done and fin exists) (not done)
                        If Not di.tk(vtdx).rc Is Nothing Then
                            If di.tk(vtdx).odd <> "n/a" Then
                                vsa = di.tk(vtdx).odd.Split(",")
                                vpls = vsa.Length
                                If di.tk(vtdx).rc(di.tk(vtdx).crc).nrn < vsa.Length Then vpls = di.tk(vtdx).rc(di.tk(vtdx).crc).nrn 'corrected by otb
                                For vrn = 0 To vpls - 1
                                    If vsa(vrn).IndexOf("-") < 0 And vsa(vrn).IndexOf("SC") < 0 And vsa(vrn) <> "0" Then
                                        vsa(vrn) &= "-1"
                                    End If
                                    di.tk(vtdx).rc(di.tk(vtdx).crc).rn(vrn + 1).odd = vsa(vrn) 'odds fed post is 0 based index and rn is 1 based index
                                    System.Windows.Forms.Application.DoEvents()
                                Next
                            End If
                        End If
                    End If

                    System.Windows.Forms.Application.DoEvents()
                Next
                ' skipRaces makes each GetWASPRaces call stop after the template load and leaves
                ' scratches and results to later calls. It is cleared afterwards even when nothing
                ' was queued.
                If valx2.Count > 0 Then
                    skipRaces = True

                    For Each vpls In valx2
                        GetWASPRaces(vpls)
                        System.Windows.Forms.Application.DoEvents()
                    Next

                End If
                skipRaces = False

                'check the menu and do the jobs
                DoJob()


            End If


        Catch ex As Exception
            My.Forms.TermA.displayMessage("NETWORK DELAY", 2)
        End Try
    End Sub
    ''' <summary>
    ''' For slot n this loads the race and runner templates once, using the rfg flag. Unless
    ''' skipRaces is set, it then refreshes scratches and fetches missing results up to the current
    ''' race. A slot of 0 is skipped because slots start at 1, and service failures show the network
    ''' delay message.
    ''' </summary>
    Public Sub GetWASPRaces(ByVal n As Int32)

        Dim vrdx, vrn, vnrc As Int32
        Dim vr As RaceResult
        If n = Nothing Then Exit Sub
        vrdx = 0 : vrn = 0
        Dim vo As String = ""
        vnrc = 0
        Dim vra As New Races

        vr = New RaceResult


        Try
            'check if this race template is loaded
            vo = di.tk(n).tid
            ' rfg stays 0 until a template load succeeds, so a "no races" reply or a failure is
            ' retried on the next call.
            If di.tk(n).rfg = 0 Then
                vra = wsd.GetRaces(vo)
                If vra.exm = "no races" Then
                    crc = 0 'acts as control to wait for next track race display screen
                    Exit Sub
                End If
                If vra.exm = "success" Then 'overwrite the race struc
                    vnrc = vra.nrs
                    ' rc is 1-based: race k of the track sits in rc(k), with one spare slot.
                    ReDim di.tk(n).rc(vnrc + 1)
                    If vnrc > 0 Then
                        For vrdx = 1 To vnrc
                            System.Windows.Forms.Application.DoEvents()
                            di.tk(n).rc(vrdx) = New dataClass.trackinfo.raceinfo
                            di.tk(n).rc(vrdx).rac = vra.rac(vrdx).rac
                            ' Post times are stored as short time strings, and text that is not a
                            ' date becomes "n/a".
                            If IsDate(vra.rac(vrdx).ptm) Then
                                Dim vdate As Date = Date.Parse(vra.rac(vrdx).ptm)
                                di.tk(n).rc(vrdx).ptm = vdate.ToShortTimeString
                            Else
                                di.tk(n).rc(vrdx).ptm = "n/a"
                            End If
                            di.tk(n).rc(vrdx).dat = vra.rac(vrdx).dat
                            di.tk(n).rc(vrdx).dst = vra.rac(vrdx).dst
                            di.tk(n).rc(vrdx).mxr = vra.rac(vrdx).mxr
                            di.tk(n).rc(vrdx).run = vra.rac(vrdx).run
                            di.tk(n).rc(vrdx).scr = vra.rac(vrdx).scr
                            di.tk(n).rc(vrdx).znh = vra.rac(vrdx).znh
                            di.tk(n).rc(vrdx).zna = vra.rac(vrdx).zna
                            di.tk(n).rc(vrdx).znb = vra.rac(vrdx).znb
                            di.tk(n).rc(vrdx).znf = vra.rac(vrdx).znf
                            di.tk(n).rc(vrdx).pls = vra.rac(vrdx).pls
                            di.tk(n).rc(vrdx).pll = vra.rac(vrdx).pll
                            di.tk(n).rc(vrdx).pmu = vra.rac(vrdx).pmu
                            di.tk(n).rc(vrdx).pmb = vra.rac(vrdx).pmb
                            di.tk(n).rc(vrdx).lgs = vra.rac(vrdx).lgs
                            di.tk(n).rc(vrdx).rof = vra.rac(vrdx).rof <> 0
                            di.tk(n).rc(vrdx).nrn = vra.rac(vrdx).nrn
                            ' vnrc is reused for the runner count. VB fixed the outer loop's bound
                            ' when the loop started, so this does not change how many races are
                            ' loaded.
                            vnrc = vra.rac(vrdx).nrn
                            ' Runners are 1-based too, which matches the odds copy in
                            ' GetWASPTracks that writes rn(post index + 1).
                            ReDim Preserve di.tk(n).rc(vrdx).rn(vnrc + 1)
                            For vrn = 1 To vnrc
                                di.tk(n).rc(vrdx).rn(vrn) = New dataClass.trackinfo.raceinfo.runnerinfo
                                di.tk(n).rc(vrdx).rn(vrn).stl = vra.rac(vrdx).ent(vrn).stl 'program post
                                di.tk(n).rc(vrdx).rn(vrn).pst = vra.rac(vrdx).ent(vrn).pst 'race post
                                di.tk(n).rc(vrdx).rn(vrn).nam = vra.rac(vrdx).ent(vrn).nam
                                di.tk(n).rc(vrdx).rn(vrn).img = vra.rac(vrdx).ent(vrn).img
                                di.tk(n).rc(vrdx).rn(vrn).jky = vra.rac(vrdx).ent(vrn).jky
                            Next
                        Next
                        di.tk(n).rfg = 1 'all get races from web (do this only once at startup
                    End If
                End If
            End If
            If skipRaces Then Exit Sub
            ' Scratches are requested for the track's current race crc and race count nrs. Each
            ' returned entry's rac chooses the rc slot that receives the new run and scr values.
            If di.tk(n).nrs > 0 Then
                vra = wsd.GetScratches(vo, dat, di.tk(n).crc, di.tk(n).nrs)
                If vra.exm = "success" Then
                    If Not di.tk(n).rc Is Nothing Then
                        For vrn = 0 To vra.nrs - 1
                            di.tk(n).rc(vra.rac(vrn).rac).run = vra.rac(vrn).run
                            di.tk(n).rc(vra.rac(vrn).rac).scr = vra.rac(vrn).scr
                        Next
                    End If
                End If
            End If

            ' Results are fetched while res, the last race with a stored result, is below nrs. The
            ' loop stops before the current race unless that race is the last one. With crc 5 and
            ' nrs 10, races res+1 to 4 are fetched; with crc 10 and nrs 10, race 10 is included.
            If di.tk(n).res < di.tk(n).nrs Then
                For vrn = 1 To di.tk(n).crc 'update all results up to current race
                    If vrn = di.tk(n).crc And vrn < di.tk(n).nrs Then Exit For
                    If di.tk(n).res < vrn Then 'rdx is always = to crc unless there is a problem
                        vr = wsd.GetRaceResult(vo, dat, vrn)
                        ' A Nothing reply stores a single "no result" placeholder in rs(1) without
                        ' advancing res, so the same race is requested again next time.
                        If IsNothing(vr) Then

                            ReDim Preserve di.tk(n).rc(vrn).rs(1)
                            di.tk(n).rc(vrn).rs(1) = New dataClass.trackinfo.raceinfo.raceresultinfo
                            di.tk(n).rc(vrn).rs(1).nam = "no result"

                        ElseIf vr.exm = "success" Then
                            If Not di.tk(n).rc Is Nothing Then
                                ' res advances to this race's rac, so races already fetched are
                                ' skipped on later calls.
                                di.tk(n).res = di.tk(n).rc(vrn).rac
                                di.tk(n).rc(vrn).nre = vr.nre
                                ' rs is used from index 1 to nre.
                                ReDim Preserve di.tk(n).rc(vrn).rs(vr.nre)
                                For vrdx = 1 To vr.nre

                                    di.tk(n).rc(vrn).rs(vrdx) = New dataClass.trackinfo.raceinfo.raceresultinfo
                                    di.tk(n).rc(vrn).rs(vrdx).srt = vr.res(vrdx).srt
                                    di.tk(n).rc(vrn).rs(vrdx).dat = vr.res(vrdx).dat
                                    di.tk(n).rc(vrn).rs(vrdx).dbc = vr.res(vrdx).tid
                                    di.tk(n).rc(vrn).rs(vrdx).rac = vr.res(vrdx).rac
                                    di.tk(n).rc(vrn).rs(vrdx).sig = vr.res(vrdx).sig
                                    di.tk(n).rc(vrn).rs(vrdx).spt = vr.res(vrdx).spt
                                    di.tk(n).rc(vrn).rs(vrdx).trk = vr.res(vrdx).trk
                                    di.tk(n).rc(vrn).rs(vrdx).tps = vr.res(vrdx).tps
                                    di.tk(n).rc(vrn).rs(vrdx).tpl = vr.res(vrdx).tpl
                                    di.tk(n).rc(vrn).rs(vrdx).dol = vr.res(vrdx).dol
                                    di.tk(n).rc(vrn).rs(vrdx).txt = vr.res(vrdx).txt
                                    di.tk(n).rc(vrn).rs(vrdx).nam = vr.res(vrdx).nam
                                    di.tk(n).rc(vrn).rs(vrdx).fin = vr.res(vrdx).fin
                                    di.tk(n).rc(vrn).rs(vrdx).win = vr.res(vrdx).win
                                    di.tk(n).rc(vrn).rs(vrdx).plc = vr.res(vrdx).plc
                                    di.tk(n).rc(vrn).rs(vrdx).shw = vr.res(vrdx).shw
                                    di.tk(n).rc(vrn).rs(vrdx).pay = vr.res(vrdx).pay
                                Next
                            End If
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            My.Forms.TermA.displayMessage("NETWORK DELAY", 2)
        End Try

    End Sub
    ''' <summary>
    ''' Maps race number n to its 1-based rc index within track tdx by scanning the first nrs races,
    ''' and returns 0 when no race matches.
    ''' </summary>
    Public Function GetCrx(ByVal n As Integer) As Integer
        GetCrx = 0
        For vx As Integer = 1 To nrs
            If di.tk(tdx).rc(vx).rac = n Then
                GetCrx = vx : Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Same search as GetCrx: returns the rc index of race n in track tdx, or 0.
    ''' </summary>
    Public Function GetRdx(ByVal n As Integer) As Integer

        GetRdx = 0 : Dim x As Integer = 0
        For x = 1 To nrs
            If di.tk(tdx).rc(x).rac = n Then
                GetRdx = x : Exit For
            End If
        Next
    End Function

#Region "support functions not ref by byref variables but calculated quantities or edited values"

    ''' <summary>
    ''' Returns "*" for a DBNull cell and doubles every single quote, so O'Neil becomes O''Neil and
    ''' the value can sit inside a quoted SQL literal.
    ''' </summary>
    Private Function SOK(ByVal dr As DataRow, ByVal dc As String) As String
        If IsDBNull(dr.Item(dc)) Then SOK = "*" Else SOK = CType(dr.Item(dc), String)
        SOK = SOK.Replace("'", "''")
    End Function
    ''' <summary>
    ''' DBNull becomes 0; any other value is converted to Int32 with CType.
    ''' </summary>
    Private Function NOK(ByVal dr As DataRow, ByVal dc As String) As Int32
        If IsDBNull(dr.Item(dc)) Then NOK = 0 Else NOK = CType(dr.Item(dc), Int32)
    End Function
    Private Function BOK(ByVal dr As DataRow, ByVal dc As String) As Boolean
        'find null values in boolean cells and replace with false 
        If IsDBNull(dr.Item(dc)) Then BOK = False Else BOK = CType(dr.Item(dc), Boolean)
    End Function
    ''' <summary>
    ''' Sets each string member of the given betinfo to "" and each numeric member to 0.
    ''' </summary>
    Public Sub ClearBet(ByVal bt As betinfo)

        With bt

            .cmy = ""
            .org = ""
            .grp = ""
            .ven = ""
            .lid = 0
            .exr = 0
            .trk = ""
            .tid = ""
            .spt = ""
            .dat = ""
            .sig = ""
            .rac = 0
            .btm = ""
            .dol = 0
            .tps = ""
            .txt = ""
            .cnt = 0
            .amt = 0
            .pay = 0
            .rfd = 0
            .sts = ""
            .ser = ""
            .vns = ""
            .cdt = ""
            .ctm = ""
            .ldx = 0
            .bal = 0
            .flg = 0

        End With
    End Sub
    
    ''' <summary>
    ''' Matches a trimmed track name case-insensitively against slots 1 to nts, and returns that
    ''' slot's stored tdx or 0.
    ''' </summary>
    Public Function TrackNameIndex(ByVal atrk As String) As Integer
        TrackNameIndex = 0 : atrk = atrk.Trim
        For vtdx As Integer = 1 To nts
            If di.tk(vtdx).trk.ToUpper = atrk.ToUpper Then
                TrackNameIndex = di.tk(vtdx).tdx : Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Searches di.tk from slot 1 for an exact tid. The result is the slot's tdx, or 0 both when
    ''' nothing matches and when the scan throws, and GetWASPTracks reads 0 as a new track.
    ''' </summary>
    Public Function TrackIndex(ByVal atid As String) As Integer
        TrackIndex = 0
        Try
            For vx As Integer = 1 To di.tk.Count 'tdx
                If di.tk(vx).tid = atid Then
                    TrackIndex = di.tk(vx).tdx : Exit For
                End If
            Next
        Catch ex As Exception
            TrackIndex = 0
        End Try

    End Function
    ''' <summary>
    ''' Reverse of TrackIndex over slots 1 to nts: returns the tid whose tdx equals atdx, or "".
    ''' </summary>
    Public Function TrackTid(ByVal atdx As Integer) As String
        TrackTid = ""
        For vtx As Integer = 1 To nts
            If di.tk(vtx).tdx = atdx Then
                TrackTid = di.tk(vtx).tid : Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Returns the name of the first track in slots 1 to nts whose tid is atid, or "".
    ''' </summary>
    Public Function TrackName(ByVal atid As String) As String
        TrackName = ""
        For vtx As Integer = 1 To nts
            If di.tk(vtx).tid = atid Then
                TrackName = di.tk(vtx).trk : Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Packs a yyyy-MM-dd date into three letters from the 31-character table, where year minus
    ''' 2013, the month and the day each pick a 1-based position. For "2015-03-07", _y is 2 so the
    ''' year letter is "b", month 3 gives "c" and day 7 gives "g", giving "bcg". The year must map
    ''' to a position within the table.
    ''' </summary>
    Public Function dateCode(ByVal a As String) As String
        Dim _da() As String = a.Split("-") 'give me year, month and day
        Dim _s As String = "abcdefghijklmnopqrstuvwxyz#$%&'" 'max year code from now is 2026
        'NOTE THAT.IndexOf is zero based and mid(instr) is 1 based and it was telescoping
        Dim _y As Integer = Integer.Parse(_da(0)) - 2013
        Dim _my, _mo, _dx As String
        _my = _s.Substring(_y - 1, 1)
        _mo = _s.Substring(CDbl(_da(1)) - 1, 1)
        _dx = _s.Substring(CDbl(_da(2)) - 1, 1)
        Return _my & _mo & _dx
    End Function
    ''' <summary>
    ''' Reverses dateCode on the last three characters and keeps any prefix. The 0-based table
    ''' position plus 14 gives the two-digit year, and position plus 1 gives the month and day, so
    ''' "T1-bcg" decodes to "T1-150307".
    ''' </summary>
    Public Function dateDeCode(ByVal a As String) As String
        Dim ap As String = a.Substring(a.Length - 3) 'give me the last 3 letters of the code
        Dim ac As String = "abcdefghijklmnopqrstuvwxyz#$%&'" 'none should be above ? (2053)
        Dim _y As String = (ac.IndexOf(ap.Substring(0, 1)) + 14).ToString("00")
        Dim _m As String = (ac.IndexOf(ap.Substring(1, 1)) + 1).ToString("00")
        Dim _d As String = (ac.IndexOf(ap.Substring(2, 1)) + 1).ToString("00")
        Return a.Substring(0, a.Length - 3) & _y & _m & _d
    End Function
    ''' <summary>
    ''' Two-way post code. A post from 1 to 40 maps to one character of ac, so post 10 gives "A" and
    ''' post 36 gives "a". Otherwise apost is turned back into its number, so "A" gives "10". A
    ''' character not in ac gives "0" through IndexOf returning -1, and an empty apost gives "0".
    ''' </summary>
    Private Function PostDeCode(ByVal ipost As Integer, ByVal apost As String) As String

        Dim ac As String = "123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcde"
        Dim _p As Int32
        If ipost > 0 And ipost < 41 Then
            PostDeCode = ac.Substring(ipost - 1, 1)
        Else
            If apost <> "" Then
                _p = ac.IndexOf(apost) + 1
                PostDeCode = _p.ToString.Trim
            Else
                PostDeCode = "0"
            End If
        End If
    End Function
    
    
#Region "general functions"
    ''' <summary>
    ''' Parses "width,height", such as "275,200", into a Size; both parts are converted implicitly
    ''' and must be numeric.
    ''' </summary>
    Public Function getSize(ByVal a As String) As Size
        '(x,y) size
        Dim _sz() As String = a.Split(",")
        Dim _size As Size = New Size(_sz(0), _sz(1))
        Return _size
    End Function
    ''' <summary>
    ''' With preserveAspectRatio, the smaller of the two scale factors is applied to both sides so
    ''' the result fits inside size; a 550x200 image fitted to 275x200 scales by 0.5 to 275x100.
    ''' Otherwise the image is stretched to size exactly. A new bitmap is returned, and disposing
    ''' the source image is left to the caller.
    ''' </summary>
    Public Function ResizeImage(ByVal image As Image, ByVal size As Size, _
    Optional ByVal preserveAspectRatio As Boolean = True) As Image

        Dim newWidth As Int32
        Dim newHeight As Int32
        If preserveAspectRatio Then
            Dim originalWidth As Int32 = image.Width
            Dim originalHeight As Int32 = image.Height
            Dim percentWidth As Single = CSng(size.Width) / CSng(originalWidth)
            Dim percentHeight As Single = CSng(size.Height) / CSng(originalHeight)
            Dim percent As Single = If(percentHeight < percentWidth, percentHeight, percentWidth)
            newWidth = CInt(originalWidth * percent)
            newHeight = CInt(originalHeight * percent)
        Else
            newWidth = size.Width
            newHeight = size.Height
        End If
        Dim newImage As Image = New Bitmap(newWidth, newHeight)
        Using graphicsHandle As Graphics = Graphics.FromImage(newImage)
            graphicsHandle.InterpolationMode = _
            InterpolationMode.HighQualityBicubic
            graphicsHandle.DrawImage(image, 0, 0, newWidth, newHeight)
        End Using
        Return newImage
    End Function
    ''' <summary>
    ''' ResourceManager.GetObject returns Nothing for an unknown name, and reloadTicketImage uses
    ''' that to fall back to a file.
    ''' </summary>
    Public Function GetResource(ByVal resourceName As String) As Object
        Return My.Resources.ResourceManager.[GetObject](resourceName)
    End Function
    ''' <summary>
    ''' GET reads Ticket.txt as KEY = value lines into Ticket, and PUT writes every field back; both
    ''' end by rebuilding the logo image. Keys are matched uppercased, and TICKETATEXT and
    ''' TICKETBTEXT are also accepted for rows 0 and 1.
    ''' </summary>
    Public Sub TicketInfo(ByVal a As String)
        Dim sr As StreamReader
        Dim sw As StreamWriter
        Dim tk, dx, tkuc As String
        Dim ln As String = String.Empty
        If a.ToUpper = "GET" Then
            Try
                ln = AppPath & "\Ticket.txt"
                sr = New StreamReader(ln)
                Do While sr.Peek() > -1
                    ln = sr.ReadLine()
                    tk = ln.Substring(0, ln.IndexOf("=")).Trim
                    dx = ln.Substring(ln.IndexOf("=") + 1).Trim
                    tkuc = tk.ToUpper()
                    If tkuc = "TICKETPRINTER" Then Ticket.Printer = dx
                    If tkuc = "TICKETLOGOFILE" Then Ticket.LogoFile = dx
                    If tkuc = "TICKETLOGOSIZE" Then Ticket.LogoSize = dx
                    If tkuc = "TICKETROW0TEXT" Or tkuc = "TICKETATEXT" Then Ticket.row0 = dx
                    If tkuc = "TICKETROW1TEXT" Or tkuc = "TICKETBTEXT" Then Ticket.row1 = dx
                    If tkuc = "TICKETROW2TEXT" Then Ticket.row2 = dx
                    If tkuc = "TICKETROW3TEXT" Then Ticket.row3 = dx
                    If tkuc = "TICKETROW4TEXT" Then Ticket.row4 = dx
                    If tkuc = "TICKETROW5TEXT" Then Ticket.row5 = dx
                    If tkuc = "TICKETROW6TEXT" Then Ticket.row6 = dx
                    If tkuc = "TICKETROW7TEXT" Then Ticket.row7 = dx
                    If tkuc = "TICKETROW8TEXT" Then Ticket.row8 = dx
                    If tkuc = "TICKETROW9TEXT" Then Ticket.row9 = dx
                Loop
            Catch ex As FieldAccessException
                MsgBox(ex.Message)
            Finally
                ' The reader is closed even when parsing fails.
                If sr IsNot Nothing Then sr.Close()
            End Try
        ElseIf a.ToUpper = "PUT" Then
            Try
                sw = New StreamWriter(AppPath & "\Ticket.txt")
                sw.WriteLine("TicketPrinter  = " & Ticket.Printer)
                sw.WriteLine("TicketLogoFile = " & Ticket.LogoFile)
                sw.WriteLine("TicketLogoSize = " & Ticket.LogoSize)
                sw.WriteLine("TicketRow0Text = " & Ticket.row0)
                sw.WriteLine("TicketRow1Text = " & Ticket.row1)
                sw.WriteLine("TicketRow2Text = " & Ticket.row2)
                sw.WriteLine("TicketRow3Text = " & Ticket.row3)
                sw.WriteLine("TicketRow4Text = " & Ticket.row4)
                sw.WriteLine("TicketRow5Text = " & Ticket.row5)
                sw.WriteLine("TicketRow6Text = " & Ticket.row6)
                sw.WriteLine("TicketRow7Text = " & Ticket.row7)
                sw.WriteLine("TicketRow8Text = " & Ticket.row8)
                sw.WriteLine("TicketRow9Text = " & Ticket.row9)
                sw.Close()
            Catch ex As FieldAccessException
                MsgBox(ex.Message)
            End Try
        End If
        reloadTicketImage()
    End Sub
    ''' <summary>
    ''' LogoFile names either a project resource or a file under AppPath. The resource name is the
    ''' lowercased file name without its extension, so "IomtLogo.png" looks up "iomtlogo". Only when
    ''' no such resource exists is the file loaded, resized to LogoSize (default "275,200") and
    ''' disposed, keeping just the resized copy. If neither exists, Ticket.Logo keeps its previous
    ''' value.
    ''' </summary>
    Public Sub reloadTicketImage()
        Dim _logo As String = Ticket.LogoFile.ToLower
        If _logo.Contains(".") Then _logo = _logo.Substring(0, _logo.IndexOf("."))
        Dim _img As Image = CType(GetResource(_logo), Image) 'in projectName.Resources
        If Ticket.LogoSize = Nothing Then Ticket.LogoSize = "275,200"
        If _img Is Nothing Then
            If File.Exists(AppPath & "\" & Ticket.LogoFile) Then
                Try
                    _img = Image.FromFile(AppPath & "\" & Ticket.LogoFile) 'throws exception if not exist
                    Ticket.Logo = ResizeImage(_img, getSize(Ticket.LogoSize), True)
                    _img.Dispose()
                Catch ex As Exception
                    MsgBox("LOGO FILE ERROR:- " & ex.Message)
                End Try

            End If
        Else
            'if no loadable image can be retrieved the Ticket.Logo will hold the Installer image
            Ticket.Logo = ResizeImage(_img, getSize(Ticket.LogoSize), True)
        End If

    End Sub
    
    ''' <summary>
    ''' Runs the jobs flagged in t.job, one letter each: B fetches the balance into t.bal, M shows
    ''' t.tx1 and t.tx2, S raises systemInit to suspend betting, X raises it to reset, and T uploads
    ''' a sync file. Each job is cleared on the server with ClearJobRecord and removed from t.job.
    ''' The letter test ignores case, but Replace removes only the lowercase letter.
    ''' </summary>
    Public Sub DoJob()
        Dim ans As String = ""
        Dim vtxt As String = ""
        If t.job.ToUpper.Contains("B") Then

            t.job = t.job.Replace("b", "")
            ba = New balance
            ba = wsd.GetBalance(lid)
            t.bal = CType(ba.bal, Double)
            ans = wsd.ClearJobRecord(lid, "b")
        End If
        If t.job.ToUpper.Contains("M") Then

            ' The message job stays pending unless Qa.Answer returns True.
            If Qa.Answer("MESSAGE|-------------|" & t.tx1 & t.tx2 & "|------------", Qax.Presets.onlyOK, "", 10, 10, 408, 496) = True Then
                t.job = t.job.Replace("m", "") : t.tx1 = ""
                ans = wsd.ClearJobRecord(lid, "m")
            End If

        End If

        If t.job.ToUpper.Contains("S") Then
            ans = wsd.ClearJobRecord(lid, "s")
            t.job = t.job.Replace("s", "")
            RaiseEvent systemInit(True, "BETTING SUSPENDED")
            t.tx1 = ""
        End If
        If t.job.ToUpper.Contains("X") Then
            ans = wsd.ClearJobRecord(lid, "x")
            t.job = t.job.Replace("x", "")
            RaiseEvent systemInit(False, "TERMINAL RESETTING")

            t.tx1 = ""
        End If

        If t.job.ToUpper.Contains("T") Then 'All: file to write, form first line of file and lid

            Try
                ' t.tx2 forms part of the file name, so the full path is checked to lie inside
                ' AppPath\sync before reading. A path that resolves elsewhere is skipped and the
                ' job stays pending.
                Dim vdir As String = Path.GetFullPath(AppPath & "\sync")
                Dim vfp As String = Path.GetFullPath(AppPath & "\sync\TRX" & t.tx2.Trim & ".txt")
                If vfp.StartsWith(vdir.TrimEnd("\"c) & "\", StringComparison.OrdinalIgnoreCase) Then
                    Dim sr As StreamReader = New StreamReader(vfp)
                    ' Line breaks become '#' so the file travels to SyncFile as one string. After
                    ' the upload the job is cleared and the local file deleted, with any delete
                    ' error ignored.
                    vtxt = sr.ReadToEnd().Replace(vbCrLf, "#")
                    sr.Close()
                    ans = wsd.SyncFile(cmy, lid, t.tx2, vtxt)
                    t.tx2 = ""
                    ans = wsd.ClearJobRecord(lid, "t")
                    Try
                        If File.Exists(vfp) Then File.Delete(vfp)
                    Catch : End Try
                End If

            Catch
            End Try

        End If


    End Sub

    ''' <summary>
    ''' Maps a sport letter to its sp slot (G 1, T 2, H 3, J 4); any other letter leaves the default
    ''' of 0.
    ''' </summary>
    Public Function SportIndex(ByVal a As String) As Integer
        Dim c As String = a.ToUpper
        If c = "G" Then
            SportIndex = 1
        ElseIf c = "T" Then
            SportIndex = 2
        ElseIf c = "H" Then
            SportIndex = 3
        ElseIf c = "J" Then
            SportIndex = 4
        End If
    End Function
    ''' <summary>
    ''' Returns the name from sp for code a, or "" when none of slots 1 to 4 matches.
    ''' </summary>
    Public Function SportName(ByVal a As String) As String
        Dim vx As Integer = 0
        SportName = ""
        For vx = 1 To 4
            If sp(vx).spt = a Then SportName = sp(vx).vsp : Exit For
        Next
    End Function

#Region "tote data edits"
    ''' <summary>
    ''' Expands E, A and X to display words and returns any other value unchanged.
    ''' </summary>
    Public Function Vsig(ByVal a As String) As String
        If a = "E" Then
            Vsig = "Evening"
        ElseIf a = "A" Then
            Vsig = "Afternoon"
        ElseIf a = "X" Then
            Vsig = "Special"
        Else
            Vsig = a
        End If
    End Function
    ''' <summary>
    ''' Pads a numeric string to two decimals: "5" gives "5.00", "5." gives "5.00" and "5.5" gives
    ''' "5.50", while two or more decimals are left alone. Nothing or "" returns a single space.
    ''' </summary>
    Public Function EditVal(ByVal d As String) As String
        Dim _am As String = d
        If _am = Nothing Then _am = " " : Return _am
        Dim _dp As Int32 = _am.IndexOf(".")
        If _dp = -1 Then 'no floating point
            _am &= ".00"
        Else
            Dim _dc As Int32 = len(_am) - _dp - 1
            If _dc = 0 Then
                _am &= "00"
            ElseIf _dc = 1 Then
                _am &= "0"
            End If
        End If
        Return _am
    End Function
    ''' <summary>
    ''' Reorders a three-part date between the US (month-day-year), EU (day-month-year) and UT
    ''' (year-month-day) layouts after turning '/' into '-', and zero-pads month and day, so
    ''' ("3/7/2015", "US", "UT") gives "2015-03-07". An unknown dFrom returns the dashed input, and
    ''' an unknown dTo returns "".
    ''' </summary>
    Public Function EditDate(ByVal a As String, ByVal dFrom As String, ByVal dTo As String) As String
        EditDate = ""
        Dim da() As String
        'assume no yyyy-dd-mm dates (18/21 yr year is a problem
        a = a.Replace("/", "-")
        da = a.Split("-")
        Select Case dFrom
            Case "US" 'mmddyy
                If da(0).Length = 1 Then da(0) = "0" & da(0)
                If da(1).Length = 1 Then da(1) = "0" & da(1)
                Select Case dTo
                    Case "US" : EditDate = da(0) & "-" & da(1) & "-" & da(2) 'MMDDYYYY
                    Case "US" : EditDate = da(1) & "-" & da(0) & "-" & da(2) 'DDMMYYYY
                    Case "EU" : EditDate = da(1) & "-" & da(0) & "-" & da(2) 'DDMMYYYY
                    Case "UT" : EditDate = da(2) & "-" & da(0) & "-" & da(1) 'yyyymmdd
                End Select
            Case "EU" 'ddmmyy
                If da(0).Length = 1 Then da(0) = "0" & da(0)
                If da(1).Length = 1 Then da(1) = "0" & da(1)
                Select Case dTo
                    Case "EU" : EditDate = da(0) & "-" & da(1) & "-" & da(2) 'DDMMYYYY
                    Case "US" : EditDate = da(1) & "-" & da(0) & "-" & da(2) 'MMDDYYYY
                    Case "UT" : EditDate = da(2) & "-" & da(1) & "-" & da(0) 'yyyymmdd
                End Select
            Case "UT" 'yyyymmdd
                If da(2).Length = 1 Then da(2) = "0" & da(2)
                If da(1).Length = 1 Then da(1) = "0" & da(1)
                Select Case dTo
                    Case "UT" : EditDate = da(0) & "-" & da(1) & "-" & da(2)
                    Case "US" : EditDate = da(1) & "-" & da(2) & "-" & da(0)
                    Case "EU" : EditDate = da(2) & "-" & da(1) & "-" & da(0)
                End Select
            Case Else
                Return a
        End Select
    End Function
    ''' <summary>
    ''' Looks up the title at the code's index in the parallel lists filled by GetPools. For an
    ''' unknown code IndexOf returns -1, the lookup throws and the code itself is returned.
    ''' </summary>
    Public Function Tps2Tpl(ByVal t As String) As String
        Try
            Tps2Tpl = tplA(tpsA.IndexOf(t))
        Catch ex As Exception
            Tps2Tpl = t
        End Try
    End Function
    ''' <summary>
    ''' Reverse lookup of the code for a title; an unknown title returns "******".
    ''' </summary>
    Public Function Tpl2Tps(ByVal t As String) As String
        Try
            Tpl2Tps = tpsA(tplA.IndexOf(t))
        Catch ex As Exception
            Tpl2Tps = "******"
        End Try
    End Function

    ''' <summary>
    ''' Strips spaces and commas, divides by 15 and formats without decimals, so "1,500" gives "100"
    ''' and "30" gives "2". Non-numeric text returns "n/a".
    ''' </summary>
    Public Function R2P(ByVal r As String) As String 'real odds converter to implied probabilities
        Dim _r As Double
        Try
            r = r.Replace(" ", "")
            r = r.Replace(",", "")
            Const _ProbabilityCoefficient As Double = 15 'turf is 15% / 85%
            _r = CType(r, Double) / _ProbabilityCoefficient
            R2P = _r.ToString("######")
        Catch ex As Exception
            R2P = "n/a"
        End Try
    End Function
    ''' <summary>
    ''' String overload: "100" meters gives "109.36" yards. The Double overloads below differ from
    ''' it only by parameter type.
    ''' </summary>
    Public Function MetersToYards(ByVal m As String) As String
        Dim x As Double = CType(m, Double) / 0.9144
        Return x.ToString("F2") 'return 2 decimals
    End Function
    Public Function YardsToMeters(ByVal yards As Double) As Double
        Return yards * 0.9144
    End Function
    Public Function MetersToYards(ByVal meters As Double) As Double
        Return meters / 0.9144
    End Function
    Public Function PoundsToKilograms(ByVal pounds As Double) As Double
        Return pounds * 0.4536
    End Function
    Public Function KilogramsToPounds(ByVal kilograms As Double) As Double
        Return kilograms / 0.4536
    End Function

    ''' <summary>
    ''' Converts kilograms to whole pounds, rounding up when the fraction exceeds 0.49. "10" is
    ''' 22.05 lb, giving "22", and "13" is 28.66 lb, giving "29". Blank input gives "---".
    ''' </summary>
    Public Function klpd(ByVal ak As String) As String
        'convert kilograms to pounds string
        If ak.Trim = "" Then Return "---"
        Dim ap As Double = KilogramsToPounds(ak), _ap As String = ap.ToString, _ip As Int32 = _ap.IndexOf("."), _p As String = _ap.Substring(0, _ip), _f As String = _ap.Substring(_ip, _ap.Length - _ip), _pn As Int32
        If CDbl(_f) > 0.49 Then _pn = CType(_p, Int32) + 1 : _p = _pn.ToString.Trim
        Return _p
    End Function
    ''' <summary>
    ''' Converts kilograms to stone-pounds: the pounds are divided by 14, the whole part is the
    ''' stone count, and the fraction times 14 is truncated and padded to two digits. "70" is 154.32
    ''' lb or 11.02 stone, giving "11-00". Blank input gives "0-00".
    ''' </summary>
    Public Function klst(ByVal s As String) As String
        'Convert kilograms to stone-pounds string
        If s.Trim = "" Then Return "0-00"
        Dim _s As Single = CType(s, Single) : _s = KilogramsToPounds(_s) / 14.0
        Dim _st As String = _s.ToString, _ip As Int32 = _st.IndexOf("."), _st1, _st2 As String, _sf As Single
        If _ip > 0 Then
            _st1 = _st.Substring(0, _ip) : _st2 = _st.Substring(_ip, _st.Length - _ip) : _sf = CType(_st2, Single) * 14.0 : _st2 = _sf.ToString
            _ip = _st2.IndexOf(".") : If _ip > 0 Then _st2 = _st2.Substring(0, _ip)
            If len(_st2.Trim) = 1 Then _st2 = "0" & _st2
            _st = _st1 & "-" & _st2
        End If
        Return _st
    End Function


    ''' <summary>
    ''' Divides the seconds by 60 and turns the fraction back into whole seconds, so "90" gives
    ''' "1:30" and "60" gives "1:00". Zero, negative or non-numeric input gives "0:00".
    ''' </summary>
    Public Function secmin(ByVal s As String) As String
        'convert seconds to m:ss format  min:sec - replaces 1:60 by 2:00
        Try

            Dim _s As Single = CType(s, Single) : _s = _s / 60.0
            If _s > 0 Then
                Dim _st As String = _s.ToString, _ip As Int32 = _st.IndexOf("."), _st1, _st2 As String, _sf As Single
                If _ip > 0 Then
                    _st1 = _st.Substring(0, _ip) : _st2 = _st.Substring(_ip, _st.Length - _ip) : _sf = CType(_st2, Single) * 60.0 : _st2 = _sf.ToString
                    _ip = _st2.IndexOf(".") : If _ip > 0 Then _st2 = _st2.Substring(0, _ip)
                    If len(_st2.Trim) = 1 Then _st2 = "0" & _st2
                    _st = _st1 & ":" & _st2
                Else
                    _st &= ":00"
                End If
                secmin = _st
            Else
                secmin = "0:00"
            End If
        Catch ex As Exception
            secmin = "0:00"
        End Try

    End Function
    ''' <summary>
    ''' Formats a length figure with quarter fractions via Chr(188), Chr(189) and Chr(190). A
    ''' fraction below 0.125 is dropped, below 0.375 adds the quarter, below 0.625 the half and
    ''' below 0.875 three quarters, and anything higher rounds up. "2.5" gives "2" plus the half
    ''' character, "0.9" gives "1", and blank input gives "xx".
    ''' </summary>
    Public Function EditLenBy(ByVal s As String) As String

        s = s.Trim 'new code here for fractions
        If s = "" Then Return "xx"
        s = s.Replace(" ", "") : Dim _l As Single = CType(s, Single)
        Dim _th As Int32 = Math.Floor(_l)
        If _th > 0 Then
            EditLenBy = _th.ToString.Trim
        Else : EditLenBy = ""
        End If
        Dim f As Single = _l - _th '.125, .375, .625, .875
        Select Case f
            Case Is < 0.125 : EditLenBy = EditLenBy
            Case Is < 0.375 : EditLenBy = EditLenBy & Chr(188)
            Case Is < 0.625 : EditLenBy = EditLenBy & Chr(189)
            Case Is < 0.875 : EditLenBy = EditLenBy & Chr(190)
            Case Else : _th += 1 : EditLenBy = _th.ToString.Trim
        End Select
    End Function
    ''' <summary>
    ''' Appends one "0" to strings shorter than 5 characters, so "59.1" becomes "59.10".
    ''' </summary>
    Public Function EditRtm(ByVal a As String) As String
        If a.Length < 5 Then a &= "0"
        Return a
    End Function
#End Region

#Region "user interface support functions and executions"

    ''' <summary>
    ''' Busy-waits for w seconds while pumping messages with DoEvents, so the form keeps painting
    ''' and event handlers can run during the wait.
    ''' </summary>
    Public Sub WaitAbit(ByVal w As Single)
        Dim d As Double, c As Date = Date.Now
        Do
            Application.DoEvents()
            d = (Date.Now - c).TotalSeconds
        Loop Until d >= w
    End Sub
    ''' <summary>
    ''' Trims the string, then repeatedly removes one space from the first double space until none
    ''' remain, so "a   b" becomes "a b".
    ''' </summary>
    Public Function SingleSpace(ByVal a As String) As String
        Dim _s As String = a.Trim, i As Int32
        While _s.IndexOf("  ") > 0
            i = _s.IndexOf("  ")
            _s = _s.Substring(0, i) & _s.Substring(i + 1)
        End While
        SingleSpace = _s
    End Function
    ''' <summary>
    ''' Builds the English ordinal word for 1 to 100 by joining a tens word to the unit ordinal
    ''' without a space, so 23 gives "TwentyThird" and 20 gives "Twentieth".
    ''' </summary>
    Public Function Ordinal(ByVal n As Integer) As String
        Dim _x As String = "" : Dim _o(20) As String
        _o(1) = "First" : _o(2) = "Second" : _o(3) = "Third" : _o(4) = "Fourth" : _o(5) = "Fifth" : _o(6) = "Sixth" : _o(7) = "Seventh" : _o(8) = "Eighth" : _o(9) = "Ninth" : _o(10) = "Tenth"
        _o(11) = "Eleventh" : _o(12) = "Twelfth" : _o(13) = "Thirteenth" : _o(14) = "Fourteenth" : _o(15) = "Fifteenth" : _o(16) = "Sixteenth" : _o(17) = "Seventeenth" : _o(18) = "Eighteenth" : _o(19) = "Nineteenth"
        Dim p As Int32 = n Mod 10 : Dim d As Int32 = n
        If d < 20 Then
            _x = _o(n)
        ElseIf d = 20 Then
            _x = "Twentieth"
        ElseIf d < 30 Then
            _x = "Twenty" & _o(p)
        ElseIf d = 30 Then
            _x = "Thirtieth"
        ElseIf d < 40 Then
            _x = "Thirty" & _o(p)
        ElseIf d = 40 Then
            _x = "Fortieth"
        ElseIf d < 50 Then
            _x = "Forty" & _o(p)
        ElseIf d = 50 Then
            _x = "Fiftieth"
        ElseIf d < 60 Then
            _x = "Fifty" & _o(p)
        ElseIf d = 60 Then
            _x = "Sixtieth"
        ElseIf d < 70 Then
            _x = "Sixty" & _o(p)
        ElseIf d = 70 Then
            _x = "Seventieth"
        ElseIf d < 80 Then
            _x = "Seventy" & _o(p)
        ElseIf d = 80 Then
            _x = "Eightieth"
        ElseIf d < 90 Then
            _x = "Eighty" & _o(p)
        ElseIf d = 90 Then
            _x = "Nintieth"
        ElseIf d < 100 Then
            _x = "Ninety" & _o(p)
        ElseIf d = 100 Then
            _x = "Hundredth"
        End If
        Return _x
    End Function
    ''' <summary>
    ''' Uses the same scheme for cardinals below 100, so 45 gives "FortyFive". An exact ten such as
    ''' 40 takes _c(0), which is a space, giving "Forty ".
    ''' </summary>
    Public Function Cardinal(ByVal n As Integer) As String
        Dim _c(20) As String
        Dim _x As String = "" : _c(0) = " " : _c(1) = "One" : _c(2) = "Two" : _c(3) = "Three" : _c(4) = "Four" : _c(5) = "Five" : _c(6) = "Six" : _c(7) = "Seven" : _c(8) = "Eight" : _c(9) = "Nine" : _c(10) = "Ten"
        _c(11) = "Eleven" : _c(12) = "Twelve" : _c(13) = "Thirteen" : _c(14) = "Fourteen" : _c(15) = "Fifteen" : _c(16) = "Sixteen" : _c(17) = "Seventeen" : _c(18) = "Eighteen" : _c(19) = "Nineteen"
        If n < 20 Then Return _c(n)
        Dim p As Int32 = n Mod 10 : Dim d As Int32 = n
        If d < 30 Then
            _x = "Twenty"
        ElseIf d < 40 Then
            _x = "Thirty"
        ElseIf d < 50 Then
            _x = "Forty"
        ElseIf d < 60 Then
            _x = "Fifty"
        ElseIf d < 70 Then
            _x = "Sixty"
        ElseIf d < 80 Then
            _x = "Seventy"
        ElseIf d < 90 Then
            _x = "Eighty"
        ElseIf d < 100 Then
            _x = "Ninety"
        End If
        Return _x & _c(p)
    End Function
    ''' <summary>
    ''' Serves as a Length that accepts Nothing: in VB, Nothing compares equal to "", so both return
    ''' 0.
    ''' </summary>
    Public Function len(ByVal a As String) As Int32
        If a = "" Then Return 0 Else Return a.Length
    End Function
    ''' <summary>
    ''' Keeps the first occurrence of each character in order, so "aabca" gives "abc".
    ''' </summary>
    Public Function RemoveDupes(ByVal a As String) As String
        Return New String(a.ToCharArray.Distinct.ToArray())
    End Function
#End Region

#End Region


#End Region

End Module
