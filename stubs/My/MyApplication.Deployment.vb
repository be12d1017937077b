' Stand-in for My.Application.Deployment, which Mono's Visual Basic library lacks; it hands on
' to System.Deployment (the stand-in in stubs/System.Deployment off Windows).
Namespace My

    Partial Friend Class MyApplication

        Public Shadows ReadOnly Property Deployment() As Global.System.Deployment.Application.ApplicationDeployment
            Get
                Return Global.System.Deployment.Application.ApplicationDeployment.CurrentDeployment
            End Get
        End Property
    End Class
End Namespace
