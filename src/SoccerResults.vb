' Holds results as a three-level tree of plain public fields: SoccerResults owns an array of
' matchEventInfo, and each of those owns an array of matchRaceInfo records. With no methods,
' nothing ties nei or nri to the array lengths, and callers fill and read every field directly.
Option Strict On
Option Explicit On
Option Infer On
Namespace MeldeVik
Public Class SoccerResults
    Public exm As String
    Public nei As Integer
    ''' <summary>
    ''' Until a caller assigns an array, this field is Nothing, so check it before indexing or
    ''' looping.
    ''' </summary>
    Public mei() As matchEventInfo

    Public Class matchEventInfo
        Public exm As String
        Public dat As String
        Public nri As Integer
        Public mri() As matchRaceInfo
        Public Class matchRaceInfo
            Public exm As String
            Public tcd As String
            Public dat As String
            Public tid As String
            Public lte As String
            Public rac As Integer
            Public tps As String
            Public mtc As Integer
            Public tam As String
            Public tas As Integer
            Public tbm As String
            Public tbs As Integer
            Public dvn As Double
            Public tks As Integer
            Public com As String
            Public grs As Double
            Public net As Double
            Public dv2 As Double
            Public tk2 As Integer
            Public gr2 As Double
            Public ne2 As Double
            Public sts As String

        End Class
    End Class
End Class
End Namespace
