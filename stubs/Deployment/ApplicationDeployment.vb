' Stands in for ClickOnce's System.Deployment for this program (README): Mono has no System.Deployment, and this
' program is never installed through ClickOnce here, so it answers as .NET does for a program that was not
' network deployed.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        ' .NET throws this for a program that was not network deployed.
        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property IsFirstRun As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property DataDirectory As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version
            Get
                Return Nothing
            End Get
        End Property

    End Class

    Public Class InvalidDeploymentException
        Inherits InvalidOperationException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
