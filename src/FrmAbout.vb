''' <summary>
''' Shows the about box; clicking the logo passes a fixed web address to Process.Start.
''' </summary>
Public Class FrmAbout
    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LogoPictureBox_Click(sender As Object, e As EventArgs) Handles LogoPictureBox.Click
        System.Diagnostics.Process.Start("https://www.motionvendor.example/")
    End Sub
End Class
