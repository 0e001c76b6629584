' Stand-in for the wagering server: the day's program and the terminals, read from WagerData.xml
' in the client's own classes.
Imports System.IO
Imports System.Xml.Serialization

<XmlRoot("WagerData", Namespace:=Program.NS)>
Public Class WagerData
    Public terminals As New List(Of Terminal)
    ''' <summary>Shops by location code (acc), for GetTerminalShop.</summary>
    Public shops As New List(Of shop)
    Public pools As Pools
    Public videos As VideoList
    Public tracks As New List(Of tracksinfo)
    ''' <summary>One Races per track; its races and runners are listed from the first.</summary>
    Public races As New List(Of Races)
    ''' <summary>One RaceResult per finished race, its rows named by tid and rac.</summary>
    Public results As New List(Of RaceResult)
    Public soccer As New List(Of SoccerResults)
    ''' <summary>SEW customer accounts (Oblanix).</summary>
    Public accounts As New List(Of account)

    Public Class account
        Public cid As Integer
        Public nam As String
        Public bal As Double
    End Class

    Public Shared Function Load(ByVal file As String) As WagerData
        Using r As New StreamReader(file)
            Return New XmlSerializer(GetType(WagerData), Program.NS).Deserialize(r)
        End Using
    End Function
End Class
