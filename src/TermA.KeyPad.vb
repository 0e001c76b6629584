' Adds a form field whose events methods can subscribe to through Handles clauses.
Partial Public Class TermA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new instance here moves those Handles subscriptions to it automatically.
    ''' </summary>
    Private WithEvents keyPad As BetPad

End Class
