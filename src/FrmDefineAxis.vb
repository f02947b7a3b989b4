Imports System.IO.Ports
Imports System.Threading
Public Class FrmDefineAxis
    Private mainPort As SerialPort
    Private Sub FrmDefineAxis_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' mainPort stays Nothing until the form is shown.
        mainPort = FrmMain.port
    End Sub

    ''' <summary>
    ''' Backspace passes; non-digits and any third character are dropped.
    ''' </summary>
    Private Sub DefAxisTextbox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DefAxisTextbox.KeyPress
        If Char.IsControl(e.KeyChar) = False Then
            If Char.IsDigit(e.KeyChar) = False Or DefAxisTextbox.TextLength.Equals(2) = True Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub ConfirmDefAxisBtn_Click(sender As Object, e As EventArgs) Handles ConfirmDefAxisBtn.Click
        ' Sent to the current address before MBC20.axis changes; axis 3 and text 12 give "@3~12".
        ' Empty or pasted text that isn't one or two digits sends nothing and keeps the form open.
        If Not (DefAxisTextbox.Text Like "#" Or DefAxisTextbox.Text Like "##") Then Exit Sub
        mainPort.WriteLine("@" & MBC20.axis & "~" & DefAxisTextbox.Text)
        Thread.Sleep(50)
        FrmMain.AxisStatus.Text = "Axis: " & DefAxisTextbox.Text
        MBC20.axis = DefAxisTextbox.Text
        MBC20.PrintLog("Address Changed to " & DefAxisTextbox.Text)
        Me.Close()
    End Sub

    Private Sub CancelDefAxisBtn_Click(sender As Object, e As EventArgs) Handles CancelDefAxisBtn.Click
        Me.Hide()
    End Sub
End Class
