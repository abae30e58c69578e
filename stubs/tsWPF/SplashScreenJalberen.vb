' Stand-in for tsWPF.SplashScreenJalberen, the maker's WPF splash window. It is only named as
' the window type that DXSplashScreen.Show opens, so nothing is drawn.
Public Class SplashScreenJalberen
End Class
