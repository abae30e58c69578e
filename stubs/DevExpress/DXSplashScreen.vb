' Stand-in for DevExpress's DXSplashScreen (commercial WPF control): no window is shown, only
' the state that the callers set and read is kept.
Namespace DevExpress.Xpf.Core
    Public Class DXSplashScreen
        Private Shared _Estado As Object

        Public Shared ReadOnly Property IsActive As Boolean

        Public Shared Sub Show(Of T)(ByVal startupLocation As System.Windows.WindowStartupLocation)
            _IsActive = True
        End Sub

        Public Shared Sub SetState(ByVal state As Object)
            _Estado = state
        End Sub

        Public Shared Sub Close()
            _IsActive = False
        End Sub
    End Class
End Namespace
