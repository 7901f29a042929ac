' Stand-in hook for My.Application.Deployment (ClickOnce, System.Deployment): the framework's
' property returns System.Deployment's ApplicationDeployment, which Mono lacks. This property
' shadows it with the stand-in's (stubs/ClickOnce), so frmMainQuote_Load compiles and runs as it is.

Namespace My

    Partial Friend Class MyApplication

        Public Shadows ReadOnly Property Deployment() As Global.System.Deployment.Application.ApplicationDeployment
            Get
                Return Global.System.Deployment.Application.ApplicationDeployment.CurrentDeployment
            End Get
        End Property

    End Class

End Namespace
