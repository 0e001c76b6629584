' Builds the form and then copies each designer-created button into 1-based arrays, so that other
' code can address tracks, pools, races, sports, keys and the other button groups by number
' instead of by field name. Dispose frees the designer's component container, then lets the base
' Form clean up. The form-level fields below hold this shared state. Option Compare Text makes
' string comparisons in this file case-insensitive.
Option Compare Text

Imports Microsoft.VisualBasic
Imports Softgroup.NetResize

Partial Public Class TermA
  Inherits System.Windows.Forms.Form
    Public Sub New()
        ' Class-level field initializers, such as the New timedMsg and New ctlQueue objects below,
        ' run right after this base call and before InitializeComponent.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        bTrk(1) = bT1
        ' Each array is declared with an upper bound, so it has one more slot than that bound;
        ' slot 0 is never filled, and loops over these arrays must start at 1.
        bTrk(2) = bT2
        bTrk(3) = bT3
        bTrk(4) = bT4
        bTrk(5) = bT5
        bTrk(6) = bT6
        bTrk(7) = bT7
        bTrk(8) = bT8
        bTrk(9) = bT9
        bTrk(10) = bT10
        bTrk(11) = bT11
        bTrk(12) = bT12
        bTrk(13) = bT13
        bTrk(14) = bT14
        bTrk(15) = bT15
        bTrk(16) = bT16
        bTrk(17) = bT17
        bTrk(18) = bT18
        bTrk(19) = bT19
        bTrk(20) = bT20
        bTrk(21) = bT21
        bTrk(22) = bT22
        bTrk(23) = bT23
        bTrk(24) = bT24
        bTrk(25) = bT25
        bTrk(26) = bT26
        bTrk(27) = bT27
        bTrk(28) = bT28
        bTrk(29) = bT29
        bTrk(30) = bT30
        bTrk(31) = bT31
        bTrk(32) = bT32
        bTrk(33) = bT33
        bTrk(34) = bT34
        bTrk(35) = bT35
        bTrk(36) = bT36

        ' All pool slots from 1 to 20 are filled.
        bPool(1) = bP1
        bPool(2) = bP2
        bPool(3) = bP3
        bPool(4) = bP4
        bPool(5) = bP5
        bPool(6) = bP6
        bPool(7) = bP7
        bPool(8) = bP8
        bPool(9) = bP9
        bPool(10) = bP10
        bPool(11) = bP11
        bPool(12) = bP12
        bPool(13) = bP13
        bPool(14) = bP14
        bPool(15) = bP15
        bPool(16) = bP16
        bPool(17) = bP17
        bPool(18) = bP18
        bPool(19) = bP19
        bPool(20) = bP20

        bRace(1) = bRace1
        bRace(2) = bRace2
        bRace(3) = bRace3
        bRace(4) = bRace4
        bRace(5) = bRace5
        bRace(6) = bRace6
        bRace(7) = bRace7
        bRace(8) = bRace8
        bRace(9) = bRace9
        bRace(10) = bRace10
        bRace(11) = bRace11
        bRace(12) = bRace12
        bRace(13) = bRace13
        bRace(14) = bRace14
        bRace(15) = bRace15
        bRace(16) = bRace16
        bRace(17) = bRace17
        bRace(18) = bRace18
        bRace(19) = bRace19
        bRace(20) = bRace20
        bRace(21) = bRace21
        bRace(22) = bRace22
        bRace(23) = bRace23
        bRace(24) = bRace24
        bRace(25) = bRace25

        bSpt(1) = btnSport1
        bSpt(2) = btnSport2
        bSpt(3) = btnSport3
        bSpt(4) = btnSport4
        bSpt(5) = btnSport5

        ' bX is declared up to index 6, but only slots 1 to 5 are assigned here, so bX(6) stays
        ' Nothing.
        bX(1) = bX1
        bX(2) = bX2
        bX(3) = bX3
        bX(4) = bX4
        bX(5) = bX5

        ' Likewise, bDol(13) is not assigned, so code that indexes these arrays must check for
        ' Nothing.
        bDol(1) = d1
        bDol(2) = d2
        bDol(3) = d3
        bDol(4) = d4
        bDol(5) = d5
        bDol(6) = d6
        bDol(7) = d7
        bDol(8) = d8
        bDol(9) = d9
        bDol(10) = d10
        bDol(11) = d11
        bDol(12) = d12

        ' bSel(6) is likewise not assigned here.
        bSel(1) = T1
        bSel(2) = T2
        bSel(3) = T3
        bSel(4) = T4
        bSel(5) = T5

        ' bKey has the same upper bound, 41, as the Scratch and Runner arrays.
        bKey(1) = b1
        bKey(2) = b2
        bKey(3) = b3
        bKey(4) = b4
        bKey(5) = b5
        bKey(6) = b6
        bKey(7) = b7
        bKey(8) = b8
        bKey(9) = b9
        bKey(10) = b10
        bKey(11) = b11
        bKey(12) = b12
        bKey(13) = b13
        bKey(14) = b14
        bKey(15) = b15
        bKey(16) = b16
        bKey(17) = b17
        bKey(18) = b18
        bKey(19) = b19
        bKey(20) = b20
        bKey(21) = b21
        bKey(22) = b22
        bKey(23) = b23
        bKey(24) = b24
        bKey(25) = b25
        bKey(26) = b26
        bKey(27) = b27
        bKey(28) = b28
        bKey(29) = b29
        bKey(30) = b30
        bKey(31) = b31
        bKey(32) = b32
        bKey(33) = b33
        bKey(34) = b34
        bKey(35) = b35
        bKey(36) = b36
        bKey(37) = b37
        bKey(38) = b38
        bKey(39) = b39
        bKey(40) = b40
        bKey(41) = b41

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' only then and never from the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form's Dispose runs whatever the value of disposing, so the form's own
        ' resources are always released.
        MyBase.Dispose(disposing)
    End Sub

#Region "Decalare Locals"

    ''' <summary>
    ''' Dim at class level makes these Private fields shared by every method of the partial class
    ''' TermA.
    ''' </summary>
    Dim legRace As Integer = 0
    Dim cardBothJPPP As Boolean = False
    Dim displayMinimums As Boolean = False
    Dim displayPostTime As Boolean = False

    ''' <summary>
    ''' Because of Option Compare Text, an = test against these codes ignores case, so "sgn" matches
    ''' "SGN".
    ''' </summary>
    Dim suppressTracks As String() = {"SGN", "SGM", "WEM", "WEE", "TSE", "TGN", "DKE", "DKM", "ORM", "ORE", "EBT", "EBM", "EBN"}
    Dim potsRace As Integer = 0
    Dim potsMode As Boolean = False
    Dim firstCycle As Boolean = False
    Dim betText As Integer = 0
    Dim betWidth As Integer = 0
    Dim msg As New timedMsg
    Dim scr As New ctlScratch
    Dim tkt As New ctlTransaction
    Dim vOnly As Boolean = False
    Dim vid As Long = 0

    Dim bRace(25) As System.Windows.Forms.Button
    Dim bPool(20) As System.Windows.Forms.Button
    Dim bTrk(36) As System.Windows.Forms.Button
    ''' <summary>
    ''' bReps and bSig are not filled by this constructor.
    ''' </summary>
    Dim bReps(20) As System.Windows.Forms.Button
    Dim bX(6) As System.Windows.Forms.Button
    Dim bSpt(5) As System.Windows.Forms.Button
    Dim bSig(2) As System.Windows.Forms.Button
    Dim isNew As Boolean = False
    Dim getBalanceError As Boolean = False
    Dim www As New webBrowser
    Dim que As New ctlQueue
    Dim rst As New Results
    Dim pntTicket As New PrintTicket
    Dim pntReport As New PrintReport

    Dim TrackSetHigh As Boolean = False
    ''' <summary>
    ''' FromArgb with three arguments gives an opaque color with red 0, green 80 and blue 30.
    ''' </summary>
    Dim SelectColor As System.Drawing.Color = System.Drawing.Color.FromArgb(0, 80, 30)
    Dim bKey(41) As System.Windows.Forms.Button
    Dim bDol(13) As System.Windows.Forms.Button
    Dim bSel(6) As System.Windows.Forms.Button
    ''' <summary>
    ''' UnitValueX(10) has 11 Double slots, 0 to 10, and each one starts at 0.
    ''' </summary>
    Dim UnitValueX(10) As Double
    Dim BetSet As Boolean = False
    Dim txt As String = ""
    Dim TermTypeX As String = ""
    Dim SportCodeX As String = ""
    ''' <summary>
    ''' AllTxt(11) has 12 slots, and each starts as Nothing, not as an empty string.
    ''' </summary>
    Dim AllTxt(11) As String
    Dim LastKey As String = ""
    Dim UnitPlus As Boolean = False
    ''' <summary>
    ''' Scratch starts with every flag False, and each Runner entry starts as Nothing.
    ''' </summary>
    Dim Scratch(41) As Boolean
    Dim Runner(41) As String

#End Region
End Class
