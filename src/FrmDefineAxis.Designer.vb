<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDefineAxis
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DefAxisTextbox = New System.Windows.Forms.TextBox()
        Me.CancelDefAxisBtn = New System.Windows.Forms.Button()
        Me.ConfirmDefAxisBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 21)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Define Unit Axis (0-99)"
        '
        'DefAxisTextbox
        '
        Me.DefAxisTextbox.Location = New System.Drawing.Point(23, 52)
        Me.DefAxisTextbox.Name = "DefAxisTextbox"
        Me.DefAxisTextbox.Size = New System.Drawing.Size(190, 20)
        Me.DefAxisTextbox.TabIndex = 6
        '
        'CancelDefAxisBtn
        '
        Me.CancelDefAxisBtn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelDefAxisBtn.Location = New System.Drawing.Point(125, 78)
        Me.CancelDefAxisBtn.Name = "CancelDefAxisBtn"
        Me.CancelDefAxisBtn.Size = New System.Drawing.Size(90, 30)
        Me.CancelDefAxisBtn.TabIndex = 5
        Me.CancelDefAxisBtn.Text = "Cancel"
        Me.CancelDefAxisBtn.UseVisualStyleBackColor = True
        '
        'ConfirmDefAxisBtn
        '
        Me.ConfirmDefAxisBtn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmDefAxisBtn.Location = New System.Drawing.Point(23, 78)
        Me.ConfirmDefAxisBtn.Name = "ConfirmDefAxisBtn"
        Me.ConfirmDefAxisBtn.Size = New System.Drawing.Size(90, 30)
        Me.ConfirmDefAxisBtn.TabIndex = 4
        Me.ConfirmDefAxisBtn.Text = "Confirm"
        Me.ConfirmDefAxisBtn.UseVisualStyleBackColor = True
        '
        'FrmDefineAxis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 125)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DefAxisTextbox)
        Me.Controls.Add(Me.CancelDefAxisBtn)
        Me.Controls.Add(Me.ConfirmDefAxisBtn)
        Me.Name = "FrmDefineAxis"
        Me.Text = "Define Axis"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DefAxisTextbox As TextBox
    Friend WithEvents CancelDefAxisBtn As Button
    Friend WithEvents ConfirmDefAxisBtn As Button
End Class
