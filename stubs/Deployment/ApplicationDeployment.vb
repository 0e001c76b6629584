' Stand-in for System.Deployment's ApplicationDeployment (ClickOnce, not on Mono): a program
' started here is never network deployed, so there is no current deployment to read.
Namespace System.Deployment.Application

    Public NotInheritable Class ApplicationDeployment
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidOperationException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property UpdateLocation As Uri
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version
            Get
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
