' Stand-in for ClickOnce (My.Application.Deployment, System.Deployment's ApplicationDeployment),
' which this machine lacks: Mono's System.Deployment holds no types, so a method that names it
' cannot load. Compiled into the main project. No program is ClickOnce deployed here, so, as
' ClickOnce does for a program it did not install, there is no deployment to give.
Namespace My
    Partial Friend Class MyApplication
        Public Shadows ReadOnly Property Deployment() As Object
            Get
                Throw New InvalidOperationException("Application is not ClickOnce deployed")
            End Get
        End Property
    End Class
End Namespace
