' Stand-in for the outside resource loaders that the forms' designers call after
' InitializeComponent. The real part is not available here, and the resources it would load
' are hidden by the code: this stand-in loads nothing and leaves each form as its designer built
' it.
Namespace ldr
    Public Class ResourceLoaderA
        Public Shared Sub load_resources(ByVal form As Form)
        End Sub
    End Class

    Public Class ResourceLoaderB
        Public Shared Sub load_resources(ByVal form As Form)
        End Sub
    End Class

    Public Class ResourceLoaderC
        Public Shared Sub load_resources(ByVal form As Form)
        End Sub
    End Class

    Public Class ResourceLoaderD
        Public Shared Sub load_resources(ByVal form As Form)
        End Sub
    End Class
End Namespace
