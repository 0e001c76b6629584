''' <summary>
''' The terminal's own model of the day's program (module-level di): tracks, their races, runners
''' and results, and each track's totepool legs, filled by modMain.GetWASPTracks and GetWASPRaces.
''' Arrays are 1-based, as those fill them.
''' </summary>
Public Class dataClass
    Public dat As String
    ''' <summary>
    ''' Stays Nothing until something allocates it, because the class has no constructor. Since
    ''' filling is 1-based, read it from 1 to UBound(tk).
    ''' </summary>
    Public tk() As trackinfo

    ''' <summary>
    ''' A plain data holder with public fields and no logic. A track's races hang off rc and its
    ''' totepool legs off pc, as two separate arrays.
    ''' </summary>
    Public Class trackinfo
        Public tdx As Integer
        Public tid As String
        Public sig As String
        Public trk As String
        Public nat As String
        Public spt As String
        Public nrs As Integer
        Public rcs As Integer
        Public rce As Integer
        Public crc As Integer
        Public mtp As Integer
        Public stp As Integer
        Public dun As Integer
        Public odd As String
        Public ptd As String
        Public res As Integer
        Public rfg As Integer
        ''' <summary>
        ''' Holds one raceinfo per race of this track, indexed from 1 like tk. Like every array
        ''' field here, it is Nothing until allocated.
        ''' </summary>
        Public rc() As raceinfo
        ''' <summary>
        ''' Each poolInfo has its own rp array, so reaching a single pool race takes two indexes:
        ''' pc(i).rp(j).
        ''' </summary>
        Public pc() As poolInfo

        Public Class raceinfo
            Public rac As Integer
            Public ptm As String
            Public dat As String
            Public dst As String
            Public mxr As Integer
            Public run As String
            Public scr As String
            Public znh As String
            Public zna As String
            Public znb As String
            Public znf As String
            Public pls As String
            Public pll As String
            Public pmu As String
            Public pmb As String
            Public lgs As String
            Public rof As Boolean
            Public nrn As Integer
            Public nre As Integer
            ''' <summary>
            ''' Runners of this race. Check that it is not Nothing before reading rn(i), since
            ''' nothing here allocates it.
            ''' </summary>
            Public rn() As runnerinfo
            ''' <summary>
            ''' Result rows are held apart from rn, so a race can have results without runners and
            ''' runners without results.
            ''' </summary>
            Public rs() As raceresultinfo

            Public Class runnerinfo
                Public stl As Integer
                Public pst As Integer
                Public nam As String
                Public img As String
                Public jky As String
                Public odd As String
            End Class

            ''' <summary>
            ''' Each result row carries its own rac, dat, sig, spt and trk fields beside the race's
            ''' and track's. Changing those on the track or race does not alter rows already stored.
            ''' </summary>
            Public Class raceresultinfo
                Public srt As Integer
                Public dat As String
                Public dbc As String
                Public rac As Integer
                Public sig As String
                Public spt As String
                Public trk As String
                Public tps As String
                Public tpl As String
                Public dol As String
                Public txt As String
                Public nam As String
                Public fin As String
                Public win As String
                Public plc As String
                Public shw As String
                Public pay As String
            End Class
        End Class

        Public Class poolInfo
            Public rp() As poolRaceInfo

            ''' <summary>
            ''' A leg is tied to its race only through the rac number stored here, not through any
            ''' link to a raceinfo object.
            ''' </summary>
            Public Class poolRaceInfo
                Public rac As Integer
                Public tpl As String
                Public pts As String
            End Class
        End Class
    End Class
End Class
