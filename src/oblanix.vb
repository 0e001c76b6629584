''' <summary>
''' Holds a name and a cost, both kept as plain strings without parsing, set together by the
''' constructor and readable or replaceable afterwards through the Name and Cost properties.
''' </summary>
Public Class oblanix
    Private _name As String
    Private _cost As String

    Sub New(ByVal a As String, ByVal b As String)
        _name = a
        _cost = b
    End Sub
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property
    Public Property Cost() As String
        Get
            Return _cost
        End Get
        Set(ByVal value As String)
            _cost = value
        End Set
    End Property
End Class
