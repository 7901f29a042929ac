' Stand-in for ClickOnce's System.Deployment.Application.ApplicationDeployment (the framework's
' System.Deployment.dll; Mono's has no ApplicationDeployment). The program is never
' network-deployed here: IsNetworkDeployed is False and CurrentDeployment throws
' InvalidDeploymentException, as the real one does outside ClickOnce. Since CurrentDeployment
' never returns, the instance members below are never reached; they behave as a deployment with
' no update available would.

Imports System.ComponentModel

Namespace System.Deployment.Application

    Public Delegate Sub DeploymentProgressChangedEventHandler(ByVal sender As Object, ByVal e As DeploymentProgressChangedEventArgs)
    Public Delegate Sub CheckForUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CheckForUpdateCompletedEventArgs)

    Public NotInheritable Class ApplicationDeployment

        Public Event CheckForUpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event CheckForUpdateCompleted As CheckForUpdateCompletedEventHandler
        Public Event UpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event UpdateCompleted As AsyncCompletedEventHandler

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment() As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion() As Version
            Get
                Dim asmEntry As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
                Return If(asmEntry Is Nothing, New Version(0, 0, 0, 0), asmEntry.GetName().Version)
            End Get
        End Property

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Return New UpdateCheckInfo(False, False)
        End Function

        Public Sub CheckForUpdateAsync()
            RaiseEvent CheckForUpdateCompleted(Me, New CheckForUpdateCompletedEventArgs(Nothing, False, Nothing, False, False))
        End Sub

        Public Sub CheckForUpdateAsyncCancel()
        End Sub

        ''' <summary>There is nothing to download: completes at once with an error.</summary>
        Public Sub UpdateAsync()
            RaiseEvent UpdateCompleted(Me, New AsyncCompletedEventArgs(New InvalidOperationException("No update is available."), False, Nothing))
        End Sub

        Public Sub UpdateAsyncCancel()
        End Sub

    End Class

    Public Class UpdateCheckInfo
        Private ReadOnly m_blnUpdateAvailable As Boolean
        Private ReadOnly m_blnIsUpdateRequired As Boolean

        Friend Sub New(ByVal updateAvailable As Boolean, ByVal isUpdateRequired As Boolean)
            m_blnUpdateAvailable = updateAvailable
            m_blnIsUpdateRequired = isUpdateRequired
        End Sub

        Public ReadOnly Property UpdateAvailable() As Boolean
            Get
                Return m_blnUpdateAvailable
            End Get
        End Property

        Public ReadOnly Property IsUpdateRequired() As Boolean
            Get
                Return m_blnIsUpdateRequired
            End Get
        End Property
    End Class

    Public Class DeploymentProgressChangedEventArgs
        Inherits ProgressChangedEventArgs

        Private ReadOnly m_lngBytesCompleted As Long
        Private ReadOnly m_lngBytesTotal As Long

        Friend Sub New(ByVal bytesCompleted As Long, ByVal bytesTotal As Long)
            MyBase.New(If(bytesTotal > 0, CInt(bytesCompleted * 100 \ bytesTotal), 0), Nothing)
            m_lngBytesCompleted = bytesCompleted
            m_lngBytesTotal = bytesTotal
        End Sub

        Public ReadOnly Property BytesCompleted() As Long
            Get
                Return m_lngBytesCompleted
            End Get
        End Property

        Public ReadOnly Property BytesTotal() As Long
            Get
                Return m_lngBytesTotal
            End Get
        End Property
    End Class

    Public Class CheckForUpdateCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private ReadOnly m_blnUpdateAvailable As Boolean
        Private ReadOnly m_blnIsUpdateRequired As Boolean

        Friend Sub New(ByVal [error] As Exception, ByVal cancelled As Boolean, ByVal userState As Object, ByVal updateAvailable As Boolean, ByVal isUpdateRequired As Boolean)
            MyBase.New([error], cancelled, userState)
            m_blnUpdateAvailable = updateAvailable
            m_blnIsUpdateRequired = isUpdateRequired
        End Sub

        ''' <summary>Like the real one, throws when the check failed or was cancelled.</summary>
        Public ReadOnly Property UpdateAvailable() As Boolean
            Get
                RaiseExceptionIfNecessary()
                Return m_blnUpdateAvailable
            End Get
        End Property

        Public ReadOnly Property IsUpdateRequired() As Boolean
            Get
                RaiseExceptionIfNecessary()
                Return m_blnIsUpdateRequired
            End Get
        End Property
    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
