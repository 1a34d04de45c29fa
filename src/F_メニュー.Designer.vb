<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_メニュー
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_メニュー))
        Me.Bt_入れ替えのみ = New System.Windows.Forms.Button()
        Me.Bt_グループ分け = New System.Windows.Forms.Button()
        Me.Bt_登録 = New System.Windows.Forms.Button()
        Me.ToolTip_説明 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LLab_リンク = New System.Windows.Forms.LinkLabel()
        Me.CMS_右クリック_リンク = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_URLをコピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CMS_右クリック_リンク.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bt_入れ替えのみ
        '
        Me.Bt_入れ替えのみ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_入れ替えのみ.Location = New System.Drawing.Point(44, 17)
        Me.Bt_入れ替えのみ.Name = "Bt_入れ替えのみ"
        Me.Bt_入れ替えのみ.Size = New System.Drawing.Size(211, 44)
        Me.Bt_入れ替えのみ.TabIndex = 0
        Me.Bt_入れ替えのみ.Text = "単純な入れ替えのみ"
        Me.ToolTip_説明.SetToolTip(Me.Bt_入れ替えのみ, "設定した値の順番を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ランダムに入れ替える" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（）")
        Me.Bt_入れ替えのみ.UseVisualStyleBackColor = True
        '
        'Bt_グループ分け
        '
        Me.Bt_グループ分け.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_グループ分け.Location = New System.Drawing.Point(44, 74)
        Me.Bt_グループ分け.Name = "Bt_グループ分け"
        Me.Bt_グループ分け.Size = New System.Drawing.Size(211, 44)
        Me.Bt_グループ分け.TabIndex = 1
        Me.Bt_グループ分け.Text = "入れ替え後グループ分け"
        Me.ToolTip_説明.SetToolTip(Me.Bt_グループ分け, "設定した値の順番を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ランダムに入れ替えて" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "グループ分けする" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Bt_グループ分け.UseVisualStyleBackColor = True
        '
        'Bt_登録
        '
        Me.Bt_登録.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_登録.Location = New System.Drawing.Point(44, 131)
        Me.Bt_登録.Name = "Bt_登録"
        Me.Bt_登録.Size = New System.Drawing.Size(211, 44)
        Me.Bt_登録.TabIndex = 2
        Me.Bt_登録.Text = "よく使うものを登録する"
        Me.ToolTip_説明.SetToolTip(Me.Bt_登録, "よく使う対象を登録する。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ここで登録した物は入れ替え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作業で使用することが可能。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "編集・削除もここから行う" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（）")
        Me.Bt_登録.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 101)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'LLab_リンク
        '
        Me.LLab_リンク.ContextMenuStrip = Me.CMS_右クリック_リンク
        Me.LLab_リンク.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LLab_リンク.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LLab_リンク.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LLab_リンク.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LLab_リンク.LinkColor = System.Drawing.Color.Black
        Me.LLab_リンク.Location = New System.Drawing.Point(0, 196)
        Me.LLab_リンク.Name = "LLab_リンク"
        Me.LLab_リンク.Padding = New System.Windows.Forms.Padding(4, 2, 2, 2)
        Me.LLab_リンク.Size = New System.Drawing.Size(298, 48)
        Me.LLab_リンク.TabIndex = 4
        Me.LLab_リンク.TabStop = True
        Me.LLab_リンク.Text = "© 2020　山田 太郎" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://author-blog.example/"
        '
        'CMS_右クリック_リンク
        '
        Me.CMS_右クリック_リンク.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_URLをコピー})
        Me.CMS_右クリック_リンク.Name = "CMS_右クリック_リンク"
        Me.CMS_右クリック_リンク.Size = New System.Drawing.Size(145, 26)
        '
        'TSMI_URLをコピー
        '
        Me.TSMI_URLをコピー.Name = "TSMI_URLをコピー"
        Me.TSMI_URLをコピー.Size = New System.Drawing.Size(144, 22)
        Me.TSMI_URLをコピー.Text = "URLをコピー(&C)"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(-7, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 1)
        Me.Label1.TabIndex = 5
        '
        'F_メニュー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(298, 244)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LLab_リンク)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Bt_登録)
        Me.Controls.Add(Me.Bt_グループ分け)
        Me.Controls.Add(Me.Bt_入れ替えのみ)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "F_メニュー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "シャッフルデータ：メニュー"
        Me.CMS_右クリック_リンク.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Bt_入れ替えのみ As System.Windows.Forms.Button
    Friend WithEvents Bt_グループ分け As System.Windows.Forms.Button
    Friend WithEvents Bt_登録 As System.Windows.Forms.Button
    Friend WithEvents ToolTip_説明 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LLab_リンク As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents CMS_右クリック_リンク As ContextMenuStrip
    Friend WithEvents TSMI_URLをコピー As ToolStripMenuItem
End Class
