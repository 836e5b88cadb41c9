<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Version
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblSoftName = New System.Windows.Forms.Label()
        Me.LblCopyRight = New System.Windows.Forms.Label()
        Me.LblKkHbSs = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.BtnEsc = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = Global.IryouhiMeisai.My.Resources.Resources.iryouhi
        Me.PictureBox1.Location = New System.Drawing.Point(26, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LblSoftName
        '
        Me.LblSoftName.AutoSize = True
        Me.LblSoftName.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblSoftName.Location = New System.Drawing.Point(85, 37)
        Me.LblSoftName.Name = "LblSoftName"
        Me.LblSoftName.Size = New System.Drawing.Size(199, 15)
        Me.LblSoftName.TabIndex = 3
        Me.LblSoftName.Text = "ＢＲＡ医療費等明細ツール"
        '
        'LblCopyRight
        '
        Me.LblCopyRight.AutoSize = True
        Me.LblCopyRight.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblCopyRight.Location = New System.Drawing.Point(85, 139)
        Me.LblCopyRight.Name = "LblCopyRight"
        Me.LblCopyRight.Size = New System.Drawing.Size(487, 15)
        Me.LblCopyRight.TabIndex = 76
        Me.LblCopyRight.Text = "Copyright 株式会社ゼンアオイロ 2000-20XX All rights reserved"
        '
        'LblKkHbSs
        '
        Me.LblKkHbSs.AutoSize = True
        Me.LblKkHbSs.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblKkHbSs.Location = New System.Drawing.Point(85, 95)
        Me.LblKkHbSs.Name = "LblKkHbSs"
        Me.LblKkHbSs.Size = New System.Drawing.Size(359, 30)
        Me.LblKkHbSs.TabIndex = 75
        Me.LblKkHbSs.Text = "企　　　画：一般社団法人melvemex" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "販売・製作：株式会社ゼンアオイロ"
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblVersion.Location = New System.Drawing.Point(85, 75)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(239, 15)
        Me.LblVersion.TabIndex = 74
        Me.LblVersion.Text = "バージョン：Ver.X（XXXX.X.X）"
        '
        'BtnEsc
        '
        Me.BtnEsc.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEsc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnEsc.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.BtnEsc.Location = New System.Drawing.Point(524, 169)
        Me.BtnEsc.Name = "BtnEsc"
        Me.BtnEsc.Size = New System.Drawing.Size(90, 32)
        Me.BtnEsc.TabIndex = 77
        Me.BtnEsc.Text = "閉じる"
        Me.BtnEsc.UseVisualStyleBackColor = False
        '
        'Version
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(630, 212)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnEsc)
        Me.Controls.Add(Me.LblCopyRight)
        Me.Controls.Add(Me.LblKkHbSs)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LblSoftName)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Version"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LblSoftName As Label
    Friend WithEvents LblCopyRight As Label
    Friend WithEvents LblKkHbSs As Label
    Friend WithEvents LblVersion As Label
    Friend WithEvents BtnEsc As Button
End Class
