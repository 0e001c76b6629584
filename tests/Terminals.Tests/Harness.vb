Imports System.Reflection
Imports System.Threading
Imports Terminals.MeldeVik
Imports WagerService

''' <summary>
''' What the tests share: the stand-in server on a port of this machine, the terminal signed in
''' against it as Sub Main leaves it, one UI thread that owns the forms, answers for the modal
''' dialogs, and access to TermA's private state.
''' </summary>
Public NotInheritable Class Harness
    Public Shared ReadOnly Port As Integer = New Random().Next(20000, 40000)
    Private Shared server As Wager
    Private Shared host As Control
    Private Shared answeringNow As Boolean

    ''' <summary>The Windows chime PlaySimpleSound plays, from stubs/Sounds, and the tooltips file, under their Windows names.</summary>
    Shared Sub New()
        Directory.SetCurrentDirectory(Path.GetDirectoryName(GetType(Harness).Assembly.Location))
        Dim stub As String = Path.Combine("..", "..", "..", "..", "..", "stubs", "Sounds", "chimes.wav")
        File.Copy(stub, "c:\Windows\Media\chimes.wav", True)
        File.Copy(Path.Combine("..", "..", "..", "..", "..", "src", "ToolTips.txt"), Application.StartupPath & "\ToolTips.txt", True)
    End Sub

    ''' <summary>A fresh stand-in with the data file, and the terminal's globals as Main sets them.</summary>
    Public Shared Function SignIn(ByVal lid As Long, ByVal cmy As String) As Wager
        Dim fresh As New Wager(WagerData.Load(Path.GetFullPath("WagerData.xml")))
        If server Is Nothing Then
            server = fresh
            WagerService.Program.Start(Port, server)
        Else
            For Each f As FieldInfo In GetType(Wager).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                f.SetValue(server, f.GetValue(fresh))
            Next
        End If
        AppPath = "C:\Terminal"
        ReDim sp(4)
        sp(1).sdx = 1 : sp(1).spt = "G" : sp(1).vsp = "Greyhound"
        sp(2).sdx = 2 : sp(2).spt = "T" : sp(2).vsp = "Thoroughbred"
        sp(3).sdx = 3 : sp(3).spt = "H" : sp(3).vsp = "Harness"
        sp(4).sdx = 4 : sp(4).spt = "J" : sp(4).vsp = "Jai Alai"
        Qa.dateFormat = "yyyy-MM-dd"
        modMain.lid = lid : modMain.cmy = cmy
        TerminalInfo("PUT")
        Ticket.Printer = "TicketPrinter" : Ticket.LogoFile = "sewlogo" : Ticket.LogoSize = "275,200"
        Ticket.row0 = "SHOP NAME GOES HERE"
        TicketInfo("PUT")
        wsd.Url = "http://127.0.0.1:" & Port.ToString & "/ws" & cmy & ".asmx"
        GetPools()
        Assert.Equal("success", GetTerminalRecord())
        ldd = t.lid
        dat = "" : spt = " " : sig = " " : tdx = 0 : nts = 0
        CashOpen = 0 : CashCurr = 0 : AccumBets = 0 : AccumPays = 0
        Return server
    End Function

    ''' <summary>Runs a on the one thread that owns every form of the tests.</summary>
    Public Shared Sub Ui(ByVal a As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim th As New Thread(Sub()
                                     host = New Control
                                     host.CreateControl()
                                     Dim h As IntPtr = host.Handle
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
            th.IsBackground = True
            th.SetApartmentState(ApartmentState.STA)
            th.Start()
            ready.WaitOne()
        End If
        Dim err As Exception = Nothing
        host.Invoke(New Action(Sub()
                                   Try
                                       a()
                                   Catch ex As Exception
                                       err = ex
                                   End Try
                               End Sub))
        If err IsNot Nothing Then Throw New Exception(err.ToString)
    End Sub

    ''' <summary>Lets posted updates and timers run on the UI thread.</summary>
    Public Shared Sub Pump(Optional ByVal ms As Integer = 300)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Runs a, answering each Qax dialog it opens in turn: True presses the first button, False
    ''' the second; text is typed first. Returns the messages the dialogs showed.
    ''' </summary>
    Public Shared Function Answering(ByVal a As Action, ParamArray replies() As Object) As List(Of String)
        Dim shown As New List(Of String)
        If answeringNow Then
            a()
            Return shown
        End If
        answeringNow = True
        Dim n As Integer = 0
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.Visible AndAlso f.GetType.Name = "MessageBoxForm" Then
                                        shown.Add("MESSAGEBOX|" & f.Text)
                                        f.Close()
                                        Exit For
                                    End If
                                    If TypeOf f Is trackSelect AndAlso f.Visible AndAlso GetPriv(f, "pools") Then
                                        Dim ts As trackSelect = f
                                        shown.Add("TRACKS|" & String.Join(",", ts.lstTracks.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)))
                                        ts.lstTracks.Items(0).Selected = True
                                        Exit For
                                    End If
                                    If TypeOf f Is PrintPreviewDialog AndAlso f.Visible Then
                                        shown.Add("PREVIEW")
                                        If n < replies.Length AndAlso TypeOf replies(n) Is Action(Of PrintPreviewDialog) Then
                                            n += 1
                                            DirectCast(replies(n - 1), Action(Of PrintPreviewDialog))(f)
                                        End If
                                        f.Close()
                                        Exit For
                                    End If
                                    Dim q As Qax = TryCast(f, Qax)
                                    If q IsNot Nothing AndAlso q.Visible Then
                                        shown.Add(q.lblHeader.Text & "|" & q.txtIn.Text)
                                        Dim r As Object = If(n < replies.Length, replies(n), True)
                                        n += 1
                                        If TypeOf r Is String Then
                                            q.txtOut.Text = r
                                            q.Buttons1.PerformClick()
                                        ElseIf TypeOf r Is Action(Of Qax) Then
                                            DirectCast(r, Action(Of Qax))(q)
                                        ElseIf CBool(r) Then
                                            q.Buttons1.PerformClick()
                                        Else
                                            q.Buttons2.PerformClick()
                                        End If
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            a()
        Finally
            tm.Stop()
            tm.Dispose()
            answeringNow = False
        End Try
        Return shown
    End Function

    Public Shared Function GetPriv(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o)
    End Function

    Public Shared Sub SetPriv(ByVal o As Object, ByVal name As String, ByVal value As Object)
        o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(o, value)
    End Sub

    Public Shared Function CallPriv(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(o, args)
    End Function

    ''' <summary>A new main screen as Main runs it, loaded, with its first timer cycle done.</summary>
    Public Shared Function Screen() As TermA
        If Terminals.My.MyProject.Forms.m_TermA IsNot Nothing Then Terminals.My.MyProject.Forms.m_TermA.Close()
        Terminals.My.MyProject.Forms.TermA = Nothing
        Dim f As TermA = Terminals.My.MyProject.Forms.TermA
        f.Show()
        Do Until f.GDtimerA.Interval = 40000
            Pump(200)
        Loop
        Pump()
        Return f
    End Function

    ''' <summary>Picks the days a to b in the date dialog q's calendar, then presses OK.</summary>
    Public Shared Function PickDates(ByVal a As Date, ByVal b As Date) As Action(Of Qax)
        Return Sub(q As Qax)
                   Dim cal As Control = q.Controls.OfType(Of Rosnet.rosCalendar)().Single(Function(c) c.Visible)
                   cal.Controls.OfType(Of MonthCalendar)().Single().SelectionRange = New SelectionRange(a, b)
                   q.Buttons1.PerformClick()
               End Sub
    End Function

    ''' <summary>Where the printer stand-in writes its PDF files.</summary>
    Private Shared ReadOnly PdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>The PDF files the printer stand-in has written so far.</summary>
    Public Shared Function Pdfs() As Integer
        Return If(Directory.Exists(PdfDir), Directory.GetFiles(PdfDir, "*.pdf").Length, 0)
    End Function

    ''' <summary>The text of the newest page, once the printer stand-in has written more than n (pdftotext, from CUPS).</summary>
    Public Shared Function PrintedText(ByVal n As Integer) As String
        Assert.True(PrintedAfter(n))
        Dim pdf As String = New DirectoryInfo(PdfDir).GetFiles("*.pdf").OrderBy(Function(x) x.LastWriteTimeUtc).Last.FullName
        Dim text As String = ""
        For i As Integer = 1 To 20
            Thread.Sleep(500)
            Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            text = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            If p.ExitCode = 0 AndAlso text.Trim <> "" Then Exit For
        Next
        Return text
    End Function

    ''' <summary>Prints the document a preview shows, as its print button would, on the printer stand-in.</summary>
    Public Shared ReadOnly PrintPreviewed As New Action(Of PrintPreviewDialog)(Sub(p)
                                                                                   p.Document.PrinterSettings.PrinterName = "TicketPrinter"
                                                                                   p.Document.PrintController = New Printing.StandardPrintController
                                                                                   p.Document.Print()
                                                                               End Sub)

    ''' <summary>Waits until the printer stand-in has written more than n PDF files.</summary>
    Public Shared Function PrintedAfter(ByVal n As Integer) As Boolean
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until Pdfs() > n OrElse Date.Now > until
            Thread.Sleep(250)
        Loop
        Return Pdfs() > n
    End Function

    ''' <summary>Afternoon, greyhounds, Romford: its race 3 is the current one when the stand-in starts.</summary>
    Public Shared Sub Romford(ByVal f As TermA)
        Click(f.btnSig1) : Click(f.btnSport1) : Click(f.bT1)
    End Sub

    ''' <summary>Presses b; a dialog that it opens is answered with its first button.</summary>
    Public Shared Sub Click(ByVal b As Button)
        Answering(Sub()
                      b.PerformClick()
                      Pump()
                  End Sub)
    End Sub
End Class
