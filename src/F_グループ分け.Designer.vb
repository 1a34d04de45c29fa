<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_グループ分け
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_グループ分け))
        Me.Panel_左 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Text_対象一覧 = New System.Windows.Forms.TextBox()
        Me.Panel_右 = New System.Windows.Forms.Panel()
        Me.Panel_結果 = New System.Windows.Forms.Panel()
        Me.Panel_結果下部 = New System.Windows.Forms.Panel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel_右上 = New System.Windows.Forms.Panel()
        Me.Bt_一括変換 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumUD_グループ数 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel_下 = New System.Windows.Forms.Panel()
        Me.Bt_登録値から = New System.Windows.Forms.Button()
        Me.Bt_キャプチャ = New System.Windows.Forms.Button()
        Me.Bt_Excelで表示 = New System.Windows.Forms.Button()
        Me.Bt_クリア = New System.Windows.Forms.Button()
        Me.Bt_テキストで表示 = New System.Windows.Forms.Button()
        Me.Bt_シャッフル = New System.Windows.Forms.Button()
        Me.ToolTip_説明 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_左.SuspendLayout()
        Me.Panel_右.SuspendLayout()
        Me.Panel_結果.SuspendLayout()
        Me.Panel_右上.SuspendLayout()
        CType(Me.NumUD_グループ数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_下.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_左
        '
        Me.Panel_左.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_左.Controls.Add(Me.Label1)
        Me.Panel_左.Controls.Add(Me.Text_対象一覧)
        Me.Panel_左.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_左.Location = New System.Drawing.Point(0, 0)
        Me.Panel_左.Name = "Panel_左"
        Me.Panel_左.Size = New System.Drawing.Size(217, 421)
        Me.Panel_左.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "対象の一括指定（1行1件）"
        '
        'Text_対象一覧
        '
        Me.Text_対象一覧.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Text_対象一覧.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_対象一覧.Location = New System.Drawing.Point(16, 44)
        Me.Text_対象一覧.Multiline = True
        Me.Text_対象一覧.Name = "Text_対象一覧"
        Me.Text_対象一覧.Size = New System.Drawing.Size(184, 357)
        Me.Text_対象一覧.TabIndex = 0
        '
        'Panel_右
        '
        Me.Panel_右.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_右.Controls.Add(Me.Panel_結果)
        Me.Panel_右.Controls.Add(Me.Panel_右上)
        Me.Panel_右.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_右.Location = New System.Drawing.Point(217, 0)
        Me.Panel_右.Name = "Panel_右"
        Me.Panel_右.Size = New System.Drawing.Size(407, 421)
        Me.Panel_右.TabIndex = 1
        '
        'Panel_結果
        '
        Me.Panel_結果.AutoScroll = True
        Me.Panel_結果.Controls.Add(Me.Panel_結果下部)
        Me.Panel_結果.Controls.Add(Me.TextBox6)
        Me.Panel_結果.Controls.Add(Me.TextBox4)
        Me.Panel_結果.Controls.Add(Me.TextBox2)
        Me.Panel_結果.Controls.Add(Me.TextBox5)
        Me.Panel_結果.Controls.Add(Me.TextBox3)
        Me.Panel_結果.Controls.Add(Me.TextBox1)
        Me.Panel_結果.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_結果.Location = New System.Drawing.Point(0, 90)
        Me.Panel_結果.Name = "Panel_結果"
        Me.Panel_結果.Size = New System.Drawing.Size(405, 329)
        Me.Panel_結果.TabIndex = 1
        '
        'Panel_結果下部
        '
        Me.Panel_結果下部.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_結果下部.Location = New System.Drawing.Point(0, 312)
        Me.Panel_結果下部.Name = "Panel_結果下部"
        Me.Panel_結果下部.Size = New System.Drawing.Size(405, 17)
        Me.Panel_結果下部.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(200, 76)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(172, 29)
        Me.TextBox6.TabIndex = 0
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(200, 41)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(172, 29)
        Me.TextBox4.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(200, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(172, 29)
        Me.TextBox2.TabIndex = 0
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(20, 76)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(172, 29)
        Me.TextBox5.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(20, 41)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(172, 29)
        Me.TextBox3.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(172, 29)
        Me.TextBox1.TabIndex = 0
        '
        'Panel_右上
        '
        Me.Panel_右上.Controls.Add(Me.Bt_一括変換)
        Me.Panel_右上.Controls.Add(Me.Label5)
        Me.Panel_右上.Controls.Add(Me.Label4)
        Me.Panel_右上.Controls.Add(Me.NumUD_グループ数)
        Me.Panel_右上.Controls.Add(Me.Label2)
        Me.Panel_右上.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_右上.Location = New System.Drawing.Point(0, 0)
        Me.Panel_右上.Name = "Panel_右上"
        Me.Panel_右上.Size = New System.Drawing.Size(405, 90)
        Me.Panel_右上.TabIndex = 0
        '
        'Bt_一括変換
        '
        Me.Bt_一括変換.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_一括変換.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_一括変換.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_一括変換.Location = New System.Drawing.Point(200, 15)
        Me.Bt_一括変換.Name = "Bt_一括変換"
        Me.Bt_一括変換.Size = New System.Drawing.Size(152, 29)
        Me.Bt_一括変換.TabIndex = 1
        Me.Bt_一括変換.Text = "グループ名一括変換"
        Me.ToolTip_説明.SetToolTip(Me.Bt_一括変換, "現行グループ名を一括で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "新規名に変更する")
        Me.Bt_一括変換.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(198, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "対象"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "グループ名（※）"
        Me.ToolTip_説明.SetToolTip(Me.Label4, "シャッフル時、グループ名は数字の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1～作成グループ数が表示される。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "＜グル" &
                "ープ名の修正方法＞" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　１．１つずつテキストボックス上で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　２．「グ" &
                "ループ名一括変換」ボタン押下後" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　一括変換")
        '
        'NumUD_グループ数
        '
        Me.NumUD_グループ数.Location = New System.Drawing.Point(127, 15)
        Me.NumUD_グループ数.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumUD_グループ数.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumUD_グループ数.Name = "NumUD_グループ数"
        Me.NumUD_グループ数.Size = New System.Drawing.Size(66, 29)
        Me.NumUD_グループ数.TabIndex = 0
        Me.NumUD_グループ数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_グループ数.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "作成グループ数"
        '
        'Panel_下
        '
        Me.Panel_下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_下.Controls.Add(Me.Bt_登録値から)
        Me.Panel_下.Controls.Add(Me.Bt_キャプチャ)
        Me.Panel_下.Controls.Add(Me.Bt_Excelで表示)
        Me.Panel_下.Controls.Add(Me.Bt_クリア)
        Me.Panel_下.Controls.Add(Me.Bt_テキストで表示)
        Me.Panel_下.Controls.Add(Me.Bt_シャッフル)
        Me.Panel_下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_下.Location = New System.Drawing.Point(0, 421)
        Me.Panel_下.Name = "Panel_下"
        Me.Panel_下.Size = New System.Drawing.Size(624, 96)
        Me.Panel_下.TabIndex = 2
        '
        'Bt_登録値から
        '
        Me.Bt_登録値から.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_登録値から.Location = New System.Drawing.Point(158, 8)
        Me.Bt_登録値から.Name = "Bt_登録値から"
        Me.Bt_登録値から.Size = New System.Drawing.Size(149, 35)
        Me.Bt_登録値から.TabIndex = 4
        Me.Bt_登録値から.Text = "登録値から指定"
        Me.ToolTip_説明.SetToolTip(Me.Bt_登録値から, "登録済みデータから")
        Me.Bt_登録値から.UseVisualStyleBackColor = True
        '
        'Bt_キャプチャ
        '
        Me.Bt_キャプチャ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_キャプチャ.Image = CType(resources.GetObject("Bt_キャプチャ.Image"), System.Drawing.Image)
        Me.Bt_キャプチャ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_キャプチャ.Location = New System.Drawing.Point(464, 49)
        Me.Bt_キャプチャ.Name = "Bt_キャプチャ"
        Me.Bt_キャプチャ.Size = New System.Drawing.Size(149, 35)
        Me.Bt_キャプチャ.TabIndex = 3
        Me.Bt_キャプチャ.Text = "　 画像として取得"
        Me.ToolTip_説明.SetToolTip(Me.Bt_キャプチャ, "この画面を画像として保存する")
        Me.Bt_キャプチャ.UseVisualStyleBackColor = True
        '
        'Bt_Excelで表示
        '
        Me.Bt_Excelで表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_Excelで表示.Image = CType(resources.GetObject("Bt_Excelで表示.Image"), System.Drawing.Image)
        Me.Bt_Excelで表示.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Excelで表示.Location = New System.Drawing.Point(311, 49)
        Me.Bt_Excelで表示.Name = "Bt_Excelで表示"
        Me.Bt_Excelで表示.Size = New System.Drawing.Size(149, 35)
        Me.Bt_Excelで表示.TabIndex = 2
        Me.Bt_Excelで表示.Text = "　Excelで表示"
        Me.ToolTip_説明.SetToolTip(Me.Bt_Excelで表示, "元データ・シャッフル後のデータ、")
        Me.Bt_Excelで表示.UseVisualStyleBackColor = True
        '
        'Bt_クリア
        '
        Me.Bt_クリア.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_クリア.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_クリア.Location = New System.Drawing.Point(311, 8)
        Me.Bt_クリア.Name = "Bt_クリア"
        Me.Bt_クリア.Size = New System.Drawing.Size(149, 35)
        Me.Bt_クリア.TabIndex = 5
        Me.Bt_クリア.Text = "一括クリア"
        Me.ToolTip_説明.SetToolTip(Me.Bt_クリア, "表示を全てクリアする")
        Me.Bt_クリア.UseVisualStyleBackColor = False
        '
        'Bt_テキストで表示
        '
        Me.Bt_テキストで表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_テキストで表示.Image = CType(resources.GetObject("Bt_テキストで表示.Image"), System.Drawing.Image)
        Me.Bt_テキストで表示.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_テキストで表示.Location = New System.Drawing.Point(158, 49)
        Me.Bt_テキストで表示.Name = "Bt_テキストで表示"
        Me.Bt_テキストで表示.Size = New System.Drawing.Size(149, 35)
        Me.Bt_テキストで表示.TabIndex = 1
        Me.Bt_テキストで表示.Text = "　テキストで表示"
        Me.ToolTip_説明.SetToolTip(Me.Bt_テキストで表示, "元データ・シャッフル後のデータ、")
        Me.Bt_テキストで表示.UseVisualStyleBackColor = True
        '
        'Bt_シャッフル
        '
        Me.Bt_シャッフル.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_シャッフル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_シャッフル.Location = New System.Drawing.Point(10, 8)
        Me.Bt_シャッフル.Name = "Bt_シャッフル"
        Me.Bt_シャッフル.Size = New System.Drawing.Size(142, 76)
        Me.Bt_シャッフル.TabIndex = 0
        Me.Bt_シャッフル.Text = "シャッフル＆" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "グループ分け"
        Me.ToolTip_説明.SetToolTip(Me.Bt_シャッフル, "全てのデータをシャッフルし、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "グループごとに割り振る")
        Me.Bt_シャッフル.UseVisualStyleBackColor = False
        '
        'F_グループ分け
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(624, 517)
        Me.Controls.Add(Me.Panel_右)
        Me.Controls.Add(Me.Panel_左)
        Me.Controls.Add(Me.Panel_下)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(640, 555)
        Me.Name = "F_グループ分け"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "グループ分け"
        Me.Panel_左.ResumeLayout(False)
        Me.Panel_左.PerformLayout()
        Me.Panel_右.ResumeLayout(False)
        Me.Panel_結果.ResumeLayout(False)
        Me.Panel_結果.PerformLayout()
        Me.Panel_右上.ResumeLayout(False)
        Me.Panel_右上.PerformLayout()
        CType(Me.NumUD_グループ数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_下.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_左 As Panel
    Friend WithEvents Panel_右 As Panel
    Friend WithEvents Panel_下 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Text_対象一覧 As TextBox
    Friend WithEvents Bt_登録値から As Button
    Friend WithEvents Bt_シャッフル As Button
    Friend WithEvents Bt_キャプチャ As Button
    Friend WithEvents Bt_Excelで表示 As Button
    Friend WithEvents Bt_クリア As Button
    Friend WithEvents Bt_テキストで表示 As Button
    Friend WithEvents Panel_右上 As Panel
    Friend WithEvents NumUD_グループ数 As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel_結果 As Panel
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Panel_結果下部 As Panel
    Friend WithEvents Bt_一括変換 As Button
    Friend WithEvents ToolTip_説明 As ToolTip
End Class
