<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmComPortSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ComList = New System.Windows.Forms.ListBox()
        Me.SelectComBtn = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComList
        '
        Me.ComList.FormattingEnabled = True
        Me.ComList.Location = New System.Drawing.Point(12, 12)
        Me.ComList.Name = "ComList"
        Me.ComList.Size = New System.Drawing.Size(128, 160)
        Me.ComList.TabIndex = 0
        '
        'SelectComBtn
        '
        Me.SelectComBtn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SelectComBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SelectComBtn.Location = New System.Drawing.Point(12, 178)
        Me.SelectComBtn.Name = "SelectComBtn"
        Me.SelectComBtn.Size = New System.Drawing.Size(128, 36)
        Me.SelectComBtn.TabIndex = 1
        Me.SelectComBtn.Text = "Select"
        Me.SelectComBtn.UseVisualStyleBackColor = False
        '
        'CancelBtn
        '
        Me.CancelBtn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CancelBtn.Location = New System.Drawing.Point(12, 220)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(128, 36)
        Me.CancelBtn.TabIndex = 2
        Me.CancelBtn.Text = "Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = False
        '
        'FrmComPortSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(152, 267)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.SelectComBtn)
        Me.Controls.Add(Me.ComList)
        Me.Name = "FrmComPortSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Com Port Settings"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ComList As ListBox
    Friend WithEvents SelectComBtn As Button
    Friend WithEvents CancelBtn As Button
End Class
