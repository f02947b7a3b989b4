Public Class FrmAxis
    ''' <summary>
    ''' Only records the selection locally; nothing goes to the unit. Text that isn't one or two
    ''' digits changes nothing.
    ''' </summary>
    Private Sub ConfirmAxisBtn_Click(sender As Object, e As EventArgs) Handles ConfirmAxisBtn.Click
        If Not (AxisTextbox.Text Like "#" Or AxisTextbox.Text Like "##") Then Exit Sub
        FrmMain.AxisStatus.Text = "Axis: " & AxisTextbox.Text
        MBC20.axis = AxisTextbox.Text
        MBC20.PrintLog("Selected Address " & AxisTextbox.Text)
        Me.Close()
    End Sub

    Private Sub CancelAxisBtn_Click(sender As Object, e As EventArgs) Handles CancelAxisBtn.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same filter as the define form: digits only, at most two.
    ''' </summary>
    Private Sub AxisTextbox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AxisTextbox.KeyPress
        If Char.IsControl(e.KeyChar) = False Then
            If Char.IsDigit(e.KeyChar) = False Or AxisTextbox.TextLength.Equals(2) = True Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
