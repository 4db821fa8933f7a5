<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPRTSET = New System.Windows.Forms.ComboBox()
        Me.lblPrtName = New System.Windows.Forms.Label()
        Me.lblPrtPort = New System.Windows.Forms.Label()
        Me.CmdProperties = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.lblPrtTo = New System.Windows.Forms.Label()
        Me.lblPrtFrom = New System.Windows.Forms.Label()
        Me.txtPrtTo0 = New System.Windows.Forms.TextBox()
        Me.txtPrtTo1 = New System.Windows.Forms.TextBox()
        Me.txtPrtFrom0 = New System.Windows.Forms.TextBox()
        Me.txtPrtFrom1 = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "プリンタ名"
        '
        'cmbPRTSET
        '
        Me.cmbPRTSET.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbPRTSET.FormattingEnabled = True
        Me.cmbPRTSET.Location = New System.Drawing.Point(80, 32)
        Me.cmbPRTSET.Name = "cmbPRTSET"
        Me.cmbPRTSET.Size = New System.Drawing.Size(269, 21)
        Me.cmbPRTSET.TabIndex = 1
        '
        'lblPrtName
        '
        Me.lblPrtName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrtName.Location = New System.Drawing.Point(40, 80)
        Me.lblPrtName.Name = "lblPrtName"
        Me.lblPrtName.Size = New System.Drawing.Size(405, 23)
        Me.lblPrtName.TabIndex = 2
        '
        'lblPrtPort
        '
        Me.lblPrtPort.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrtPort.Location = New System.Drawing.Point(40, 112)
        Me.lblPrtPort.Name = "lblPrtPort"
        Me.lblPrtPort.Size = New System.Drawing.Size(405, 23)
        Me.lblPrtPort.TabIndex = 3
        '
        'CmdProperties
        '
        Me.CmdProperties.Location = New System.Drawing.Point(360, 32)
        Me.CmdProperties.Name = "CmdProperties"
        Me.CmdProperties.Size = New System.Drawing.Size(81, 21)
        Me.CmdProperties.TabIndex = 4
        Me.CmdProperties.Text = "プロパティ"
        Me.CmdProperties.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(16, 16)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(472, 136)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "プリンタ"
        '
        'lblPrtTo
        '
        Me.lblPrtTo.AutoSize = True
        Me.lblPrtTo.Location = New System.Drawing.Point(8, 40)
        Me.lblPrtTo.Name = "lblPrtTo"
        Me.lblPrtTo.Size = New System.Drawing.Size(41, 12)
        Me.lblPrtTo.TabIndex = 6
        Me.lblPrtTo.Text = "宛先名"
        '
        'lblPrtFrom
        '
        Me.lblPrtFrom.AutoSize = True
        Me.lblPrtFrom.Location = New System.Drawing.Point(8, 64)
        Me.lblPrtFrom.Name = "lblPrtFrom"
        Me.lblPrtFrom.Size = New System.Drawing.Size(41, 12)
        Me.lblPrtFrom.TabIndex = 7
        Me.lblPrtFrom.Text = "差出人"
        '
        'txtPrtTo0
        '
        Me.txtPrtTo0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrtTo0.Location = New System.Drawing.Point(48, 32)
        Me.txtPrtTo0.Name = "txtPrtTo0"
        Me.txtPrtTo0.Size = New System.Drawing.Size(229, 19)
        Me.txtPrtTo0.TabIndex = 8
        '
        'txtPrtTo1
        '
        Me.txtPrtTo1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrtTo1.Location = New System.Drawing.Point(280, 32)
        Me.txtPrtTo1.Name = "txtPrtTo1"
        Me.txtPrtTo1.Size = New System.Drawing.Size(169, 19)
        Me.txtPrtTo1.TabIndex = 9
        '
        'txtPrtFrom0
        '
        Me.txtPrtFrom0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrtFrom0.Location = New System.Drawing.Point(48, 64)
        Me.txtPrtFrom0.Name = "txtPrtFrom0"
        Me.txtPrtFrom0.Size = New System.Drawing.Size(229, 19)
        Me.txtPrtFrom0.TabIndex = 10
        '
        'txtPrtFrom1
        '
        Me.txtPrtFrom1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrtFrom1.Location = New System.Drawing.Point(280, 64)
        Me.txtPrtFrom1.Name = "txtPrtFrom1"
        Me.txtPrtFrom1.Size = New System.Drawing.Size(169, 19)
        Me.txtPrtFrom1.TabIndex = 11
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txtPrtFrom1)
        Me.Frame2.Controls.Add(Me.txtPrtFrom0)
        Me.Frame2.Controls.Add(Me.txtPrtTo1)
        Me.Frame2.Controls.Add(Me.txtPrtTo0)
        Me.Frame2.Controls.Add(Me.lblPrtFrom)
        Me.Frame2.Controls.Add(Me.lblPrtTo)
        Me.Frame2.Location = New System.Drawing.Point(16, 168)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(472, 96)
        Me.Frame2.TabIndex = 12
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "印刷時の指定（任意）　前回入力データが表示されます"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(304, 288)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 13
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(400, 288)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 333)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.CmdProperties)
        Me.Controls.Add(Me.lblPrtPort)
        Me.Controls.Add(Me.lblPrtName)
        Me.Controls.Add(Me.cmbPRTSET)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.MaximizeBox = False
        Me.Name = "frmPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPRTSET As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrtName As System.Windows.Forms.Label
    Friend WithEvents lblPrtPort As System.Windows.Forms.Label
    Friend WithEvents CmdProperties As System.Windows.Forms.Button
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPrtTo As System.Windows.Forms.Label
    Friend WithEvents lblPrtFrom As System.Windows.Forms.Label
    Friend WithEvents txtPrtTo0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrtTo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrtFrom0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrtFrom1 As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
