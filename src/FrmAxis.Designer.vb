<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAxis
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ConfirmAxisBtn = New System.Windows.Forms.Button()
        Me.CancelAxisBtn = New System.Windows.Forms.Button()
        Me.AxisTextbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ConfirmAxisBtn
        '
        Me.ConfirmAxisBtn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmAxisBtn.Location = New System.Drawing.Point(24, 77)
        Me.ConfirmAxisBtn.Name = "ConfirmAxisBtn"
        Me.ConfirmAxisBtn.Size = New System.Drawing.Size(90, 30)
        Me.ConfirmAxisBtn.TabIndex = 0
        Me.ConfirmAxisBtn.Text = "Confirm"
        Me.ConfirmAxisBtn.UseVisualStyleBackColor = True
        '
        'CancelAxisBtn
        '
        Me.CancelAxisBtn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelAxisBtn.Location = New System.Drawing.Point(126, 77)
        Me.CancelAxisBtn.Name = "CancelAxisBtn"
        Me.CancelAxisBtn.Size = New System.Drawing.Size(90, 30)
        Me.CancelAxisBtn.TabIndex = 1
        Me.CancelAxisBtn.Text = "Cancel"
        Me.CancelAxisBtn.UseVisualStyleBackColor = True
        '
        'AxisTextbox
        '
        Me.AxisTextbox.Location = New System.Drawing.Point(24, 51)
        Me.AxisTextbox.Name = "AxisTextbox"
        Me.AxisTextbox.Size = New System.Drawing.Size(190, 20)
        Me.AxisTextbox.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select Axis (0-99)"
        '
        'frmAxis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 123)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AxisTextbox)
        Me.Controls.Add(Me.CancelAxisBtn)
        Me.Controls.Add(Me.ConfirmAxisBtn)
        Me.Name = "frmAxis"
        Me.Text = "Select Axis"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ConfirmAxisBtn As Button
    Friend WithEvents CancelAxisBtn As Button
    Friend WithEvents AxisTextbox As TextBox
    Friend WithEvents Label1 As Label
End Class
