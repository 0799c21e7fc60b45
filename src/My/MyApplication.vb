Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Namespace My
Partial Friend Class MyApplication


    Protected Overrides Function OnInitialize(e As ReadOnlyCollection(Of String)) As Boolean
        ' Splash screen stays up at least 100 milliseconds.
        MinimumSplashScreenDisplayTime = 100
        ' The time is set before the base call, which shows the splash screen; the base result
        ' decides whether startup continues.
        Return MyBase.OnInitialize(e)
    End Function

End Class
End Namespace
