' Declares delegate signatures taking a string, a boolean, a colour, a string plus integer, or
' nothing, and holds two bet helpers for the TermA form: a converter between post numbers and
' one-character post codes, and a reset that puts the bet entry state back to empty. DoResetBet
' recomputes the leg count from the bet type, clears the bet fields, and refreshes labels and
' buttons. Two plain data classes follow: one for a bet record of nine strings and one for
' terminal settings.
Option Compare Text
Option Explicit On

Partial Public Class TermA
    Inherits System.Windows.Forms.Form

    Private Delegate Sub btnSendCallback(ByVal b As Boolean)
    Private Delegate Sub labLegsCallback(ByVal a As String)
    Private Delegate Sub backupBetVisibleCallback(ByVal b As Boolean)
    Private Delegate Sub displayMinUnitCallback(ByVal a As String)
    Private Delegate Sub displayMinAmtCallback(ByVal a As String)
    Private Delegate Sub clearMessageCallback()
    Private Delegate Sub txtTicketCallback(ByVal a As String)
    Private Delegate Sub focusTxtTicketCallback()
    Private Delegate Sub displayMessageCallback(ByVal a As String, ByVal n As Integer)
    Private Delegate Sub showBetStringCallback(ByVal a As String)
    Private Delegate Sub displayTextCallback(ByVal a As String)
    Private Delegate Sub lab1Callback(ByVal a As String)
    Private Delegate Sub labMtpCallback(ByVal a As String)
    Private Delegate Sub labPtmCallback(ByVal a As String)
    Private Delegate Sub labRacCallback(ByVal a As String)
    Private Delegate Sub labBetTextCallback(ByVal a As String)
    Private Delegate Sub labBetTextForeColorCallback(ByVal c As System.Drawing.Color)
    Private Delegate Sub labTrackCallback(ByVal a As String)
    Private Delegate Sub labPotsModeCallback(ByVal b As Boolean)
    Private Delegate Sub labPotsTextCallback(ByVal b As Boolean, ByVal a As String)
    Private Delegate Sub labCrcCallback(ByVal a As String)
    Private Delegate Sub labRaceCallback(ByVal a As String)
    Private Delegate Sub labLegsFocusCallback()
    Private Delegate Sub labMinBetCallback(ByVal a As String)
    Private Delegate Sub labMinUnitCallback(ByVal a As String)
    Private Delegate Sub btnSetCallback(ByVal b As Boolean)
    Private Delegate Sub btnSig1BackColorCallback(ByVal c As System.Drawing.Color)
    Private Delegate Sub btnSig2BackColorCallback(ByVal c As System.Drawing.Color)
    Private Delegate Sub expandBetCallback(ByVal b As Boolean)
    ''' <summary>
    ''' Works both ways over one 41-character table. A post from 1 to 41 gives its character, e.g. 1
    ''' gives "1", 10 gives "A" and 41 gives "f". Any other ipost looks up apost instead and returns
    ''' its 1-based position as text, e.g. "A" gives "10". A code that is not in the table comes
    ''' back unchanged.
    ''' </summary>
    Private Function PostCodec(ByVal ipost As Integer, ByVal apost As String) As String
        Dim pref = "123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdef"
        Dim ix As Integer
        If ipost > 0 And ipost < 42 Then
            Return pref.Substring(ipost - 1, 1)
        End If
        ' This branch runs only when ipost is outside 1 to 41, so apost must then be a real
        ' string, because String.IndexOf throws on Nothing.
        ix = pref.IndexOf(apost)
        If ix < 0 Then
            Return apost
        Else
            ix += 1
            Return ix.ToString
        End If
    End Function
    Public Sub DoResetBet()
        ' The leg count is rebuilt from the bet type only when it is already above 1; a count of 0
        ' or 1 is left as it is.
        If rmx > 1 Then
            ' Option Compare Text makes these string cases ignore case. The first matching case
            ' wins, so V6, V7 and V8 are caught by the V line before the later list.
            Select Case tps
                Case "DB", "TT", "TS"
                    rmx = 2
                Case "PK3", "PK4", "PK5", "PK6", "PK7", "PK8", "PK9", "P3", "P4", "P5", "P6", "P7", "P8", "P9"
                    ' A single trailing digit gives the count, e.g. "PK5" gives 5.
                    rmx = CInt(tps.Substring(tps.Length - 1, 1))
                Case "PK10", "P10", "PK11", "P11", "PK12", "P12", "PK13", "P13"
                    ' Two trailing digits are taken, e.g. "P12" gives 12.
                    rmx = CInt(tps.Substring(tps.Length - 2, 2))
                Case "V4", "V5", "V6", "V7", "V8", "V64", "V65", "V75", "V86"
                    ' The second character is the count, so "V64" gives 6 and "V75" gives 7, not
                    ' 64 or 75.
                    rmx = CInt(tps.Substring(1, 1))
                Case "C6", "C7", "J6", "Q4", "V6", "T6", "W6", "V7", "V8"
                    rmx = CInt(tps.Substring(tps.Length - 1, 1))
                Case "J4"
                    rmx = 4
                Case "PA"
                    rmx = 7
                Case Else
                    rmx = 1
            End Select
            ' The current leg is reset to the first entry of LegList, whenever the count was
            ' rebuilt.
            rcx = LegList(1)
        End If
        txt = ""
        rlx = 1
        DisplayPosts()
        setVonly(False)
        ' clearBet is called only when soc exists and its handle is created.
        If Not (soc Is Nothing) AndAlso soc.Created Then soc.clearBet()
        transactionControlRemoveDelegate()
        expandBetLabel(False)
        labRaceText("Race " & crc.ToString)
        labBetTextForeColor(Color.White)
        backupBetVisible(False)
        lab1Text(trk & " (" & tid & ") ")
        labLegs.Text = ""
        BetSet = False
        BetCount = 0
        amt = 0
        labMinUnitTxt(Nothing)
        labMinBetTxt(Nothing)
        prm = ""
        ' Leaves 12 fresh empty slots, indices 0 to 11, and drops any earlier contents.
        ReDim AllTxt(11)
        LastKey = ""
        ' The Set button is enabled and Send disabled, so a new bet must be set again before it
        ' can be sent.
        btnSetBet(True)
        btnSendBet(False)
        ShowBetText()
    End Sub
End Class

Public Class oblanixBets
    Private _tid, _trk, _idx, _cup, _asn, _dol, _amt, _pay, _rfd As String
    ''' <summary>
    ''' The nine arguments are stored in order: a to tid, b to trk, and so on through i to rfd.
    ''' </summary>
    Public Sub New(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String, ByVal e As String, ByVal f As String, ByVal g As String, ByVal h As String, ByVal i As String)
        _tid = a
        _trk = b
        _idx = c
        _cup = d
        _asn = e
        _dol = f
        _amt = g
        _pay = h
        _rfd = i
    End Sub
    Public Property tid() As String
        Get
            Return _tid
        End Get
        Set(ByVal value As String)
            _tid = value
        End Set
    End Property
    Public Property trk() As String
        Get
            Return _trk
        End Get
        Set(ByVal value As String)
            _trk = value
        End Set
    End Property
    Public Property idx() As String
        Get
            Return _idx
        End Get
        Set(ByVal value As String)
            _idx = value
        End Set
    End Property
    Public Property cup() As String
        Get
            Return _cup
        End Get
        Set(ByVal value As String)
            _cup = value
        End Set
    End Property
    Public Property asn() As String
        Get
            Return _asn
        End Get
        Set(ByVal value As String)
            _asn = value
        End Set
    End Property
    Public Property dol() As String
        Get
            Return _dol
        End Get
        Set(ByVal value As String)
            _dol = value
        End Set
    End Property
    Public Property amt() As String
        Get
            Return _amt
        End Get
        Set(ByVal value As String)
            _amt = value
        End Set
    End Property
    Public Property pay() As String
        Get
            Return _pay
        End Get
        Set(ByVal value As String)
            _pay = value
        End Set
    End Property
    Public Property rfd() As String
        Get
            Return _rfd
        End Get
        Set(ByVal value As String)
            _rfd = value
        End Set
    End Property
End Class


''' <summary>
''' Holds terminal settings as public fields with no logic of their own; any code that holds an
''' instance reads and writes them directly.
''' </summary>
Public Class Terminal
    Public rep As String
    Public tvc As String
    Public hlp As String
    Public tot As String
    Public exm As String
    Public lid As Long
    Public hub As String
    Public cmy As String
    Public org As String
    Public grp As String
    Public ven As String
    Public typ As String
    Public bal As Double
    Public csh As Double
    Public acc As String
    Public pin As String
    Public job As Integer
    Public tx1 As String
    Public tx2 As String
    Public flg As Integer
    Public sys As String
    Public wbs As String
    Public web As String
    Public nav As String
    Public pwd As String
    Public exc As String
    Public exr As Double
    Public ext As String
    Public exo As Double
    Public exy As String
    Public exx As Double
    ''' <summary>
    ''' With VB bounds, this array has 13 elements, indices 0 to 12.
    ''' </summary>
    Public uv(12) As Single
End Class
