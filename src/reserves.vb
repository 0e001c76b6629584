' Text comparison makes string compares here case-insensitive; Reserves declares no members.
Option Compare Text

Public Class Reserves


End Class
