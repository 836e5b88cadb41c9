<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSMenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMenuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMenuDataSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMenuVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuFile, Me.TSMenuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSMenuFile
        '
        Me.TSMenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuNew, Me.TSMenuDataSelect})
        Me.TSMenuFile.Name = "TSMenuFile"
        Me.TSMenuFile.Size = New System.Drawing.Size(67, 20)
        Me.TSMenuFile.Text = "ファイル(&F)"
        '
        'TSMenuNew
        '
        Me.TSMenuNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMenuNew.Name = "TSMenuNew"
        Me.TSMenuNew.Size = New System.Drawing.Size(149, 22)
        Me.TSMenuNew.Text = "新規作成(&N)"
        '
        'TSMenuDataSelect
        '
        Me.TSMenuDataSelect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMenuDataSelect.Name = "TSMenuDataSelect"
        Me.TSMenuDataSelect.Size = New System.Drawing.Size(149, 22)
        Me.TSMenuDataSelect.Text = "ファイル選択(&O)"
        '
        'TSMenuHelp
        '
        Me.TSMenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuVersion})
        Me.TSMenuHelp.Name = "TSMenuHelp"
        Me.TSMenuHelp.Size = New System.Drawing.Size(65, 20)
        Me.TSMenuHelp.Text = "ヘルプ(&H)"
        '
        'TSMenuVersion
        '
        Me.TSMenuVersion.Name = "TSMenuVersion"
        Me.TSMenuVersion.Size = New System.Drawing.Size(158, 22)
        Me.TSMenuVersion.Text = "バージョン情報(&A)"
        '
        'MainWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ＢＲＡ医療費等明細ツール（Ver.10.0）"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TSMenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuDataSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuVersion As System.Windows.Forms.ToolStripMenuItem

End Class
