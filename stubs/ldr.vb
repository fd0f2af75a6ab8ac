' Stand-in for the loader the forms call at the end of InitializeComponent. The real one fills
' the forms from hidden resources; this one decodes nothing and leaves each form as its
' designer made it.
Namespace Global.ldr
    Public Class h
        Public Shared Sub load_resources(ByVal form As System.Windows.Forms.Form)
        End Sub
    End Class
End Namespace
