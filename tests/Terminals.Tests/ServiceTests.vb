Imports Terminals.MeldeVik

''' <summary>The web service client through the stand-in server, as modMain calls it.</summary>
Public Class ServiceTests

    <Fact>
    Public Sub SignInLoadsTheDaysTracksAndRaces()
        Harness.SignIn(1001, "SEW")
        Assert.Equal("SEW", t.cmy)
        ' Signing in sets the company; tracks must be loaded before TrackIndex can find "0G101".
        GetWASPTracks()
        Assert.Equal(DateTime.Today.ToString("yyyy-MM-dd"), di.dat)
        Dim romford As Integer = TrackIndex("0G101")
        Assert.Equal("Romford", di.tk(romford).trk)
        Assert.Equal(3, di.tk(romford).crc)
        Assert.Equal("Sea Breeze", di.tk(romford).rc(1).rn(6).nam)
        Assert.Equal("2", di.tk(romford).rc(4).scr)
        ' GetWASPRaces adds the race details and results for one track, so nre and rs are checked
        ' only after it.
        GetWASPRaces(romford)
        Assert.Equal(7, di.tk(romford).rc(1).nre)
        Assert.Equal("5.20", di.tk(romford).rc(2).rs(1).win)
    End Sub

    <Fact>
    Public Sub UnknownTerminalDoesNotSignIn()
        Harness.SignIn(1001, "SEW")
        ' With lid changed after signing in, GetTerminalRecord returns an error naming that
        ' terminal, for 2001 as well as 9999.
        lid = 9999
        Assert.Equal("TERMINAL 9999 NOT FOUND", GetTerminalRecord())
        lid = 2001
        Assert.Equal("TERMINAL 2001 NOT FOUND", GetTerminalRecord())
    End Sub
End Class
