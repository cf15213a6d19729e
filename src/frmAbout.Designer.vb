<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labProductName = New System.Windows.Forms.Label
        Me.labVersion = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'labProductName
        '
        Me.labProductName.Location = New System.Drawing.Point(12, 15)
        Me.labProductName.Name = "labProductName"
        Me.labProductName.Size = New System.Drawing.Size(236, 18)
        Me.labProductName.TabIndex = 0
        Me.labProductName.Text = "名称"
        '
        'labVersion
        '
        Me.labVersion.ForeColor = System.Drawing.Color.Blue
        Me.labVersion.Location = New System.Drawing.Point(12, 40)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(236, 18)
        Me.labVersion.TabIndex = 1
        Me.labVersion.Text = "版本信息"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(173, 70)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "确定(&O)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 107)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.labVersion)
        Me.Controls.Add(Me.labProductName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "关于"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labProductName As System.Windows.Forms.Label
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
