' Plain serializable container of public text and numeric fields, with no methods of its own.
Option Compare Text
Option Strict Off
Imports System.Math

<Serializable()> _
Public Class betinfo
    ''' <summary>
    ''' Every name before As takes that type, so all five are String.
    ''' </summary>
    Public exm, cmy, org, grp, ven As String
    Public lid As Long
    Public exr As Double
    Public trk, tid, spt, dat, sig As String
    Public rac As Integer
    Public btm As String
    Public dol As Double
    Public prm, tps, txt As String
    Public cnt As Integer
    Public amt, pay, rfd As Double
    Public sts, ser, vns As String
    Public cdt, ctm As String
    Public ldx As Long
    Public bal As Double
    Public ers As String
    Public flg As Integer
End Class
