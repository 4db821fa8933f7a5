<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuid
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbGuide = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbGuide
        '
        Me.lbGuide.Location = New System.Drawing.Point(24, 24)
        Me.lbGuide.Name = "lbGuide"
        Me.lbGuide.Size = New System.Drawing.Size(432, 232)
        Me.lbGuide.TabIndex = 0
        '
        'frmGuid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 280)
        Me.Controls.Add(Me.lbGuide)
        Me.MaximizeBox = False
        Me.Name = "frmGuid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "使い方"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbGuide As System.Windows.Forms.Label
End Class
