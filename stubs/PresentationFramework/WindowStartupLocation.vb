' Stand-in for WPF's System.Windows.WindowStartupLocation (PresentationFramework), which Mono
' does not ship. Only the value this project passes is declared.
Namespace System.Windows
    Public Enum WindowStartupLocation
        CenterScreen = 1
    End Enum
End Namespace
