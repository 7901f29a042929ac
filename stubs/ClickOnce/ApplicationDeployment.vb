' Stand-in for ClickOnce's System.Deployment.Application.ApplicationDeployment (the framework's
' System.Deployment.dll; Mono's has no ApplicationDeployment). The program is never
' network-deployed here: IsNetworkDeployed is False and CurrentDeployment throws
' InvalidDeploymentException, as the real one does outside ClickOnce. The members the program
' calls on a deployment fail the same way, and the event arguments are never raised.

Imports System.ComponentModel

Namespace System.Deployment.Application

    ''' <summary>
    ''' Every member that needs a deployment throws the InvalidDeploymentException built by
    ''' NotDeployed, so IsNetworkDeployed is the only member that returns a value. The update-info
    ''' and progress classes have private constructors and nothing here creates them, so none can
    ''' ever exist.
    ''' </summary>
    Public Delegate Sub DeploymentProgressChangedEventHandler(ByVal sender As Object, ByVal e As DeploymentProgressChangedEventArgs)
    Public Delegate Sub CheckForUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CheckForUpdateCompletedEventArgs)

    Public NotInheritable Class ApplicationDeployment

        Public Event CheckForUpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event CheckForUpdateCompleted As CheckForUpdateCompletedEventHandler
        Public Event UpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event UpdateCompleted As AsyncCompletedEventHandler

        Private Sub New()
        End Sub

        Private Shared Function NotDeployed() As InvalidDeploymentException
            Return New InvalidDeploymentException("Application identity is not set.")
        End Function

        Public Shared ReadOnly Property IsNetworkDeployed() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment() As ApplicationDeployment
            Get
                Throw NotDeployed()
            End Get
        End Property

        Public ReadOnly Property CurrentVersion() As Version
            Get
                Throw NotDeployed()
            End Get
        End Property

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Throw NotDeployed()
        End Function

        Public Sub CheckForUpdateAsync()
            Throw NotDeployed()
        End Sub

        Public Sub CheckForUpdateAsyncCancel()
            Throw NotDeployed()
        End Sub

        Public Sub UpdateAsync()
            Throw NotDeployed()
        End Sub

        Public Sub UpdateAsyncCancel()
            Throw NotDeployed()
        End Sub

    End Class

    Public Class UpdateCheckInfo
        Private Sub New()
        End Sub

        Public ReadOnly Property UpdateAvailable() As Boolean
        Public ReadOnly Property IsUpdateRequired() As Boolean
    End Class

    Public Class DeploymentProgressChangedEventArgs
        Inherits ProgressChangedEventArgs

        Private Sub New()
            MyBase.New(0, Nothing)
        End Sub

        Public ReadOnly Property BytesCompleted() As Long
        Public ReadOnly Property BytesTotal() As Long
    End Class

    Public Class CheckForUpdateCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property UpdateAvailable() As Boolean
        Public ReadOnly Property IsUpdateRequired() As Boolean
    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
