' Stand-in for System.Deployment.Application.ApplicationDeployment (ClickOnce; Start.vb, DataName.vb),
' which Mono's System.Deployment lacks. The program is not deployed by ClickOnce here, so
' IsNetworkDeployed is False and CurrentDeployment throws, as the framework's does then.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment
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

        Public ReadOnly Property CurrentVersion As Version
    End Class

End Namespace
