' Holds the field state of a Windows Forms terminal form: a scanner connection flag, a scanning
' handle and a name pointer, paired 32-bit and 64-bit holders for four kinds of scanner callback,
' references to several child controls, per-bet text and count values, and the form's WithEvents
' buttons and labels. Every field is an instance field except the shared soccer flag, and none of
' the others has an initializer, so each new form starts with every other value at its type
' default. Option Compare Text applies only to code in this file and makes its =, <>, Like and
' StrComp string comparisons ignore letter case, so "ABC" = "abc" yields True here, while
' String.Equals calls keep their own ordinal behaviour.
Option Compare Text

Imports Softgroup.NetResize
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports Terminals.NetScanner
Imports Terminals.PDIScan32
Imports Terminals.PDIScan64


Partial Public Class TermA
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Both references are Nothing for each new form, so any member access on them throws until
    ''' code assigns an instance.
    ''' </summary>
    Private bat As batchBetting
    Private trkSelect As trackSelect

    ''' <summary>
    ''' A class-level Dim is Private, and the array is declared without bounds, so it stays Nothing
    ''' until it is assigned or given bounds with ReDim; reading Length or indexing it before that
    ''' throws.
    ''' </summary>
    Dim legRunnerCounts() As Integer

    ''' <summary>
    ''' Starts False for each form instance, while scanning_handle starts as IntPtr.Zero, so the two
    ''' describe an unopened state until code sets them.
    ''' </summary>
    Private scanner_connected As Boolean
    Private scanning_handle As IntPtr
    ''' <summary>
    ''' Each callback kind has one field for the PdiScanWrap32 wrapper and one for PdiScanWrap64,
    ''' giving four pairs in all. Whatever object is stored in either field stays reachable for as
    ''' long as this form instance does.
    ''' </summary>
    Private page_end_callback_object32 As Terminals.PDIScan32.PdiScanWrap32.PageEndCallback
    Private page_end_callback_object64 As Terminals.PDIScan64.PdiScanWrap64.PageEndCallback

    Private page_eject_callback_object32 As Terminals.PDIScan32.PdiScanWrap32.PageEjectCallback
    Private page_eject_callback_object64 As Terminals.PDIScan64.PdiScanWrap64.PageEjectCallback

    Private scanning_error_callback_object32 As Terminals.PDIScan32.PdiScanWrap32.ScanningErrorCallback
    Private scanning_error_callback_object64 As Terminals.PDIScan64.PdiScanWrap64.ScanningErrorCallback

    Private page_process_callback_object32 As Terminals.PDIScan32.PdiScanWrap32.PageProcessedDataCallback
    Private page_process_callback_object64 As Terminals.PDIScan64.PdiScanWrap64.PageProcessedDataCallback

    ''' <summary>
    ''' Unlike the String field scanner below, this holds a raw pointer value, which starts at
    ''' IntPtr.Zero.
    ''' </summary>
    Private scanner_name As IntPtr

    Private scanner As String

    Private systemUpdatePanel As updatePanel

    ''' <summary>
    ''' These child control references start as Nothing, so code that uses soc, csh, lod, voc,
    ''' oblanix, srv or res must run after they are assigned.
    ''' </summary>
    Private soc As ctlSoccer
    Private csh As ctlCash
    Private lod As ctlLoad
    Private voc As ctlVoucher
    Private oblanix As ctlOblanix

    ''' <summary>
    ''' Clicked and DataDone are plain Booleans that start as False for every new form.
    ''' </summary>
    Private Clicked As Boolean
    Private srv As ctlTicket
    Private res As Reserves

    Private DataDone As Boolean

    ''' <summary>
    ''' As Strings with no initializer, these four start as Nothing, and BetCount starts at 0, for
    ''' every new form instance.
    ''' </summary>
    Private TrackNatX As String
    Private TrackX As String
    Private PerfSigX As String
    Private NameLabelX As String
    Private BetCount As Integer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls with Handles clauses. When one of these
    ''' fields is given a new object, those handlers are detached from the old object and attached
    ''' to the new one, and while the field holds Nothing, no handler fires for it.
    ''' </summary>
    Friend WithEvents btnCancelLastBet As System.Windows.Forms.Button

    Friend WithEvents btnVoucher As System.Windows.Forms.Button
    Friend WithEvents bRace1 As System.Windows.Forms.Button
    Friend WithEvents bRace6 As System.Windows.Forms.Button
    Friend WithEvents bRace5 As System.Windows.Forms.Button
    Friend WithEvents bRace4 As System.Windows.Forms.Button
    Friend WithEvents bRace3 As System.Windows.Forms.Button
    Friend WithEvents bRace2 As System.Windows.Forms.Button
    Friend WithEvents bRace10 As System.Windows.Forms.Button
    Friend WithEvents bRace9 As System.Windows.Forms.Button
    Friend WithEvents bRace8 As System.Windows.Forms.Button
    Friend WithEvents bRace7 As System.Windows.Forms.Button
    Friend WithEvents bRace16 As System.Windows.Forms.Button
    Friend WithEvents bRace15 As System.Windows.Forms.Button
    Friend WithEvents bRace14 As System.Windows.Forms.Button
    Friend WithEvents bRace13 As System.Windows.Forms.Button
    Friend WithEvents bRace12 As System.Windows.Forms.Button
    Friend WithEvents bRace11 As System.Windows.Forms.Button
    Friend WithEvents bRace20 As System.Windows.Forms.Button
    Friend WithEvents bRace19 As System.Windows.Forms.Button
    Friend WithEvents bRace18 As System.Windows.Forms.Button
    Friend WithEvents bRace17 As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnStatform As System.Windows.Forms.Button
    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents btnPanTerminal As System.Windows.Forms.Button
    Friend WithEvents btnToolTip As System.Windows.Forms.Button
    Friend WithEvents btnPotsMode As System.Windows.Forms.Button
    Friend WithEvents btnScratch As System.Windows.Forms.Button
    Friend WithEvents btnCash As System.Windows.Forms.Button
    Friend WithEvents btnTicket As System.Windows.Forms.Button
    Friend WithEvents bX6 As System.Windows.Forms.Button
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnSig1 As System.Windows.Forms.Button
    Friend WithEvents btnSig2 As System.Windows.Forms.Button
    Friend WithEvents btnSport1 As System.Windows.Forms.Button
    Friend WithEvents btnSport2 As System.Windows.Forms.Button
    Friend WithEvents btnSport3 As System.Windows.Forms.Button
    Friend WithEvents btnSport4 As System.Windows.Forms.Button
    Friend WithEvents bX1 As System.Windows.Forms.Button
    Friend WithEvents bX2 As System.Windows.Forms.Button
    Friend WithEvents bX3 As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents bX4 As System.Windows.Forms.Button
    Friend WithEvents bX5 As System.Windows.Forms.Button
    Friend WithEvents btnAllData As System.Windows.Forms.Button
    Friend WithEvents b22 As System.Windows.Forms.Button
    Friend WithEvents b21 As System.Windows.Forms.Button
    Friend WithEvents b20 As System.Windows.Forms.Button
    Friend WithEvents b19 As System.Windows.Forms.Button
    Friend WithEvents b18 As System.Windows.Forms.Button
    Friend WithEvents b17 As System.Windows.Forms.Button
    Friend WithEvents b16 As System.Windows.Forms.Button
    Friend WithEvents b15 As System.Windows.Forms.Button
    Friend WithEvents b14 As System.Windows.Forms.Button
    Friend WithEvents b13 As System.Windows.Forms.Button
    Friend WithEvents b12 As System.Windows.Forms.Button
    Friend WithEvents b11 As System.Windows.Forms.Button
    Friend WithEvents b10 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents d1 As System.Windows.Forms.Button
    Friend WithEvents d2 As System.Windows.Forms.Button
    Friend WithEvents d3 As System.Windows.Forms.Button
    Friend WithEvents d4 As System.Windows.Forms.Button
    Friend WithEvents d5 As System.Windows.Forms.Button
    Friend WithEvents d6 As System.Windows.Forms.Button
    Friend WithEvents d7 As System.Windows.Forms.Button
    Friend WithEvents d8 As System.Windows.Forms.Button
    Friend WithEvents d9 As System.Windows.Forms.Button
    ''' <summary>
    ''' The labels, the group box and the list view are WithEvents fields too, so assigning a new
    ''' control to any of them moves its Handles-bound handlers in the same way as for the buttons.
    ''' </summary>
    Friend WithEvents labRunner As System.Windows.Forms.Label
    Friend WithEvents lab1 As System.Windows.Forms.Label
    Friend WithEvents labPots As System.Windows.Forms.Label
    Friend WithEvents labMinUnit As System.Windows.Forms.Label
    Friend WithEvents labMinBet As System.Windows.Forms.Label
    Friend WithEvents grpCashDrawer As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstMarkReader As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Holds a component container for the form and is Nothing until one is created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtTicket As System.Windows.Forms.TextBox
    Friend WithEvents labCrc As System.Windows.Forms.Label
    Friend WithEvents labMTP As System.Windows.Forms.Label
    Friend WithEvents labRac As System.Windows.Forms.Label
    Friend WithEvents labTrack As System.Windows.Forms.Label
    Friend WithEvents labEventDate As System.Windows.Forms.Label
    Friend WithEvents labBalance As System.Windows.Forms.Label
    Friend WithEvents labCashOpen As System.Windows.Forms.Label
    Friend WithEvents labCashCurr As System.Windows.Forms.Label
    Friend WithEvents labCashDiff As System.Windows.Forms.Label
    Friend WithEvents labCO As System.Windows.Forms.Label
    Friend WithEvents labCC As System.Windows.Forms.Label
    Friend WithEvents bP1 As System.Windows.Forms.Button
    Friend WithEvents bP2 As System.Windows.Forms.Button
    Friend WithEvents bP4 As System.Windows.Forms.Button
    Friend WithEvents bP3 As System.Windows.Forms.Button
    Friend WithEvents bP7 As System.Windows.Forms.Button
    Friend WithEvents bP6 As System.Windows.Forms.Button
    Friend WithEvents bP5 As System.Windows.Forms.Button
    Friend WithEvents bP14 As System.Windows.Forms.Button
    Friend WithEvents bP13 As System.Windows.Forms.Button
    Friend WithEvents bP12 As System.Windows.Forms.Button
    Friend WithEvents bP11 As System.Windows.Forms.Button
    Friend WithEvents bP10 As System.Windows.Forms.Button
    Friend WithEvents bP9 As System.Windows.Forms.Button
    Friend WithEvents bP8 As System.Windows.Forms.Button
    Friend WithEvents bT1 As System.Windows.Forms.Button
    Friend WithEvents bT7 As System.Windows.Forms.Button
    Friend WithEvents bT6 As System.Windows.Forms.Button
    Friend WithEvents bT5 As System.Windows.Forms.Button
    Friend WithEvents bT4 As System.Windows.Forms.Button
    Friend WithEvents bT3 As System.Windows.Forms.Button
    Friend WithEvents bT2 As System.Windows.Forms.Button
    Friend WithEvents bT13 As System.Windows.Forms.Button
    Friend WithEvents bT12 As System.Windows.Forms.Button

    ''' <summary>
    ''' Because it is Shared, one value is kept for the TermA type as a whole. A change made through
    ''' one form instance is seen by every other instance and by forms created later, and the False
    ''' initializer runs once for the type, not once per form.
    ''' </summary>
    Private Shared soccerMode As Boolean = False

End Class
