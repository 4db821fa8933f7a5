<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Menu))
        Me.MainMenuTitle = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb_Language = New System.Windows.Forms.ComboBox
        Me.ProductType = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.EndBTN = New System.Windows.Forms.Button
        Me.MenuBTN02 = New System.Windows.Forms.Button
        Me.MenuBTN01 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenuTitle
        '
        Me.MainMenuTitle.BackColor = System.Drawing.Color.Transparent
        Me.MainMenuTitle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MainMenuTitle.Location = New System.Drawing.Point(56, 56)
        Me.MainMenuTitle.Name = "MainMenuTitle"
        Me.MainMenuTitle.Size = New System.Drawing.Size(608, 21)
        Me.MainMenuTitle.TabIndex = 1
        Me.MainMenuTitle.Text = "温 度 式 膨 張 弁 選 択 ソ フ ト"
        Me.MainMenuTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(224, 80)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(384, 24)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'cmb_Language
        '
        Me.cmb_Language.FormattingEnabled = True
        Me.cmb_Language.Items.AddRange(New Object() {"Japanese", "English"})
        Me.cmb_Language.Location = New System.Drawing.Point(560, 16)
        Me.cmb_Language.Name = "cmb_Language"
        Me.cmb_Language.Size = New System.Drawing.Size(136, 20)
        Me.cmb_Language.TabIndex = 8
        '
        'ProductType
        '
        Me.ProductType.Location = New System.Drawing.Point(512, 128)
        Me.ProductType.Name = "ProductType"
        Me.ProductType.Size = New System.Drawing.Size(100, 19)
        Me.ProductType.TabIndex = 9
        Me.ProductType.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.CorpLogo
        Me.PictureBox3.Location = New System.Drawing.Point(184, 408)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(128, 32)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(312, 412)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Creative Technology Trust"
        '
        'EndBTN
        '
        Me.EndBTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EndBTN.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EndBTN.Location = New System.Drawing.Point(272, 293)
        Me.EndBTN.Name = "EndBTN"
        Me.EndBTN.Size = New System.Drawing.Size(184, 40)
        Me.EndBTN.TabIndex = 14
        Me.EndBTN.Text = "スタンダード　 タイプ"
        Me.EndBTN.UseVisualStyleBackColor = False
        '
        'MenuBTN02
        '
        Me.MenuBTN02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuBTN02.Enabled = False
        Me.MenuBTN02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuBTN02.Location = New System.Drawing.Point(529, 336)
        Me.MenuBTN02.Name = "MenuBTN02"
        Me.MenuBTN02.Size = New System.Drawing.Size(184, 40)
        Me.MenuBTN02.TabIndex = 13
        Me.MenuBTN02.Text = "オリフィス交換　タイプ"
        Me.MenuBTN02.UseVisualStyleBackColor = False
        Me.MenuBTN02.Visible = False
        '
        'MenuBTN01
        '
        Me.MenuBTN01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuBTN01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuBTN01.Location = New System.Drawing.Point(272, 192)
        Me.MenuBTN01.Name = "MenuBTN01"
        Me.MenuBTN01.Size = New System.Drawing.Size(184, 40)
        Me.MenuBTN01.TabIndex = 12
        Me.MenuBTN01.Text = "スタンダード　 タイプ"
        Me.MenuBTN01.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(216, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 224)
        Me.Label2.TabIndex = 15
        '
        'Main_Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.GrayStrip31
        Me.ClientSize = New System.Drawing.Size(725, 460)
        Me.Controls.Add(Me.EndBTN)
        Me.Controls.Add(Me.MenuBTN02)
        Me.Controls.Add(Me.MenuBTN01)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.ProductType)
        Me.Controls.Add(Me.cmb_Language)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MainMenuTitle)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Main_Menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TXV_Selection"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenuTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb_Language As System.Windows.Forms.ComboBox
    Friend WithEvents ProductType As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EndBTN As System.Windows.Forms.Button
    Friend WithEvents MenuBTN02 As System.Windows.Forms.Button
    Friend WithEvents MenuBTN01 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
