<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProfileRegisterViewer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ProfileSelectBtn = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.CmdRegister = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ProfileSaveStat = New System.Windows.Forms.TextBox()
        Me.CmdExBot = New System.Windows.Forms.Label()
        Me.CmdExMid = New System.Windows.Forms.Label()
        Me.CmdExTop = New System.Windows.Forms.Label()
        Me.profileTitle = New System.Windows.Forms.Label()
        Me.Panel13.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProfileSelectBtn
        '
        Me.ProfileSelectBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ProfileSelectBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProfileSelectBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ProfileSelectBtn.Location = New System.Drawing.Point(7, 170)
        Me.ProfileSelectBtn.Name = "ProfileSelectBtn"
        Me.ProfileSelectBtn.Size = New System.Drawing.Size(125, 24)
        Me.ProfileSelectBtn.TabIndex = 6
        Me.ProfileSelectBtn.Text = "Select Profile"
        Me.ProfileSelectBtn.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.Controls.Add(Me.CmdRegister)
        Me.Panel13.Location = New System.Drawing.Point(7, 96)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(125, 31)
        Me.Panel13.TabIndex = 5
        '
        'CmdRegister
        '
        Me.CmdRegister.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdRegister.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CmdRegister.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CmdRegister.Location = New System.Drawing.Point(3, 6)
        Me.CmdRegister.Name = "CmdRegister"
        Me.CmdRegister.Size = New System.Drawing.Size(119, 18)
        Me.CmdRegister.TabIndex = 5
        Me.CmdRegister.Text = "No Command"
        Me.CmdRegister.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.ProfileSaveStat)
        Me.Panel10.Location = New System.Drawing.Point(7, 133)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(125, 31)
        Me.Panel10.TabIndex = 3
        '
        'ProfileSaveStat
        '
        Me.ProfileSaveStat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ProfileSaveStat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProfileSaveStat.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ProfileSaveStat.Location = New System.Drawing.Point(3, 6)
        Me.ProfileSaveStat.Name = "ProfileSaveStat"
        Me.ProfileSaveStat.Size = New System.Drawing.Size(119, 18)
        Me.ProfileSaveStat.TabIndex = 6
        Me.ProfileSaveStat.Text = "Unsaved"
        Me.ProfileSaveStat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmdExBot
        '
        Me.CmdExBot.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExBot.BackColor = System.Drawing.Color.Transparent
        Me.CmdExBot.Location = New System.Drawing.Point(0, 71)
        Me.CmdExBot.Name = "CmdExBot"
        Me.CmdExBot.Size = New System.Drawing.Size(138, 22)
        Me.CmdExBot.TabIndex = 2
        Me.CmdExBot.Text = "saved"
        Me.CmdExBot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdExMid
        '
        Me.CmdExMid.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExMid.BackColor = System.Drawing.Color.Transparent
        Me.CmdExMid.Location = New System.Drawing.Point(0, 48)
        Me.CmdExMid.Name = "CmdExMid"
        Me.CmdExMid.Size = New System.Drawing.Size(138, 23)
        Me.CmdExMid.TabIndex = 1
        Me.CmdExMid.Text = "No command"
        Me.CmdExMid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdExTop
        '
        Me.CmdExTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExTop.BackColor = System.Drawing.Color.Transparent
        Me.CmdExTop.Location = New System.Drawing.Point(0, 25)
        Me.CmdExTop.Name = "CmdExTop"
        Me.CmdExTop.Size = New System.Drawing.Size(138, 23)
        Me.CmdExTop.TabIndex = 0
        Me.CmdExTop.Text = "N/A"
        Me.CmdExTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'profileTitle
        '
        Me.profileTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.profileTitle.BackColor = System.Drawing.Color.Transparent
        Me.profileTitle.Location = New System.Drawing.Point(0, -4)
        Me.profileTitle.Name = "profileTitle"
        Me.profileTitle.Size = New System.Drawing.Size(138, 25)
        Me.profileTitle.TabIndex = 19
        Me.profileTitle.Text = "N/A"
        Me.profileTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProfileRegisterViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.profileTitle)
        Me.Controls.Add(Me.ProfileSelectBtn)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.CmdExTop)
        Me.Controls.Add(Me.CmdExMid)
        Me.Controls.Add(Me.CmdExBot)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ProfileRegisterViewer"
        Me.Size = New System.Drawing.Size(138, 200)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ProfileSelectBtn As Button
    Friend WithEvents Panel13 As Panel
    Friend WithEvents CmdRegister As TextBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents ProfileSaveStat As TextBox
    Friend WithEvents CmdExBot As Label
    Friend WithEvents CmdExMid As Label
    Friend WithEvents CmdExTop As Label
    Friend WithEvents profileTitle As Label
End Class
