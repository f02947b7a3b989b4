''' <summary>
''' Layout and texts live in the designer file; Load adds nothing.
''' </summary>
Public Class FrmAbout
    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
