''' <summary>
''' Splash shown by Startup.Main before the main window.
''' </summary>
Public Class FrmOpening
End Class
