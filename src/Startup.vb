Imports System.Threading

Module Startup

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Dim openingFrm As New FrmOpening
        openingFrm.Show()
        ' Paint the splash now; no message loop runs until Application.Run.
        ' DoEvents handles its paint messages: under Mono, Refresh alone paints nothing.
        openingFrm.Refresh()
        Application.DoEvents()

        Thread.Sleep(2000)
        openingFrm.Close()

        Application.Run(FrmMain)

    End Sub

End Module
