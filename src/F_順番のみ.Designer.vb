<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_順番のみ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_順番のみ))
        Me.Panel_上 = New System.Windows.Forms.Panel()
        Me.NumUD_コントロール数 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel_中央 = New System.Windows.Forms.Panel()
        Me.Panel_結果下部 = New System.Windows.Forms.Panel()
        Me.Text_シャッフル_01 = New System.Windows.Forms.TextBox()
        Me.Text_元_01 = New System.Windows.Forms.TextBox()
        Me.ToolTip_説明 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bt_Excelで表示 = New System.Windows.Forms.Button()
        Me.Bt_登録値から = New System.Windows.Forms.Button()
        Me.Bt_シャッフル = New System.Windows.Forms.Button()
        Me.Bt_クリア = New System.Windows.Forms.Button()
        Me.Bt_テキストで表示 = New System.Windows.Forms.Button()
        Me.Bt_一括指定 = New System.Windows.Forms.Button()
        Me.Bt_キャプチャ = New System.Windows.Forms.Button()
        Me.Panel_下 = New System.Windows.Forms.Panel()
        Me.Panel_上.SuspendLayout()
        CType(Me.NumUD_コントロール数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_中央.SuspendLayout()
        Me.Panel_下.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_上
        '
        Me.Panel_上.Controls.Add(Me.NumUD_コントロール数)
        Me.Panel_上.Controls.Add(Me.Label2)
        Me.Panel_上.Controls.Add(Me.Label1)
        Me.Panel_上.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_上.Location = New System.Drawing.Point(0, 0)
        Me.Panel_上.Name = "Panel_上"
        Me.Panel_上.Size = New System.Drawing.Size(464, 46)
        Me.Panel_上.TabIndex = 0
        '
        'NumUD_コントロール数
        '
        Me.NumUD_コントロール数.Location = New System.Drawing.Point(138, 10)
        Me.NumUD_コントロール数.Name = "NumUD_コントロール数"
        Me.NumUD_コントロール数.Size = New System.Drawing.Size(63, 29)
        Me.NumUD_コントロール数.TabIndex = 1
        Me.NumUD_コントロール数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_コントロール数.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumUD_コントロール数.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(234, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "シャッフル後"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "元データ"
        '
        'Panel_中央
        '
        Me.Panel_中央.AutoScroll = True
        Me.Panel_中央.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_中央.Controls.Add(Me.Panel_結果下部)
        Me.Panel_中央.Controls.Add(Me.Text_シャッフル_01)
        Me.Panel_中央.Controls.Add(Me.Text_元_01)
        Me.Panel_中央.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_中央.Location = New System.Drawing.Point(0, 46)
        Me.Panel_中央.Name = "Panel_中央"
        Me.Panel_中央.Size = New System.Drawing.Size(464, 291)
        Me.Panel_中央.TabIndex = 1
        '
        'Panel_結果下部
        '
        Me.Panel_結果下部.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_結果下部.Location = New System.Drawing.Point(0, 272)
        Me.Panel_結果下部.Name = "Panel_結果下部"
        Me.Panel_結果下部.Size = New System.Drawing.Size(462, 17)
        Me.Panel_結果下部.TabIndex = 2
        '
        'Text_シャッフル_01
        '
        Me.Text_シャッフル_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Text_シャッフル_01.Location = New System.Drawing.Point(238, 6)
        Me.Text_シャッフル_01.Name = "Text_シャッフル_01"
        Me.Text_シャッフル_01.ReadOnly = True
        Me.Text_シャッフル_01.Size = New System.Drawing.Size(190, 29)
        Me.Text_シャッフル_01.TabIndex = 1
        Me.Text_シャッフル_01.TabStop = False
        '
        'Text_元_01
        '
        Me.Text_元_01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_元_01.Location = New System.Drawing.Point(12, 6)
        Me.Text_元_01.Name = "Text_元_01"
        Me.Text_元_01.Size = New System.Drawing.Size(190, 29)
        Me.Text_元_01.TabIndex = 0
        '
        'Bt_Excelで表示
        '
        Me.Bt_Excelで表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_Excelで表示.Image = CType(resources.GetObject("Bt_Excelで表示.Image"), System.Drawing.Image)
        Me.Bt_Excelで表示.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Excelで表示.Location = New System.Drawing.Point(305, 48)
        Me.Bt_Excelで表示.Name = "Bt_Excelで表示"
        Me.Bt_Excelで表示.Size = New System.Drawing.Size(149, 35)
        Me.Bt_Excelで表示.TabIndex = 5
        Me.Bt_Excelで表示.Text = "　Excelで表示"
        Me.ToolTip_説明.SetToolTip(Me.Bt_Excelで表示, "元データ・シャッフル後のデータ、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あるいはシャッフル後のデータを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excelで表示")
        Me.Bt_Excelで表示.UseVisualStyleBackColor = True
        '
        'Bt_登録値から
        '
        Me.Bt_登録値から.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_登録値から.Location = New System.Drawing.Point(10, 48)
        Me.Bt_登録値から.Name = "Bt_登録値から"
        Me.Bt_登録値から.Size = New System.Drawing.Size(149, 35)
        Me.Bt_登録値から.TabIndex = 1
        Me.Bt_登録値から.Text = "登録値から指定"
        Me.ToolTip_説明.SetToolTip(Me.Bt_登録値から, "登録済みデータから" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "指定して反映させる")
        Me.Bt_登録値から.UseVisualStyleBackColor = True
        '
        'Bt_シャッフル
        '
        Me.Bt_シャッフル.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_シャッフル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_シャッフル.Location = New System.Drawing.Point(161, 7)
        Me.Bt_シャッフル.Name = "Bt_シャッフル"
        Me.Bt_シャッフル.Size = New System.Drawing.Size(142, 117)
        Me.Bt_シャッフル.TabIndex = 3
        Me.Bt_シャッフル.Text = "シャッフル"
        Me.ToolTip_説明.SetToolTip(Me.Bt_シャッフル, "全てのデータをシャッフルする")
        Me.Bt_シャッフル.UseVisualStyleBackColor = False
        '
        'Bt_クリア
        '
        Me.Bt_クリア.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_クリア.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_クリア.Location = New System.Drawing.Point(10, 89)
        Me.Bt_クリア.Name = "Bt_クリア"
        Me.Bt_クリア.Size = New System.Drawing.Size(149, 35)
        Me.Bt_クリア.TabIndex = 2
        Me.Bt_クリア.Text = "一括クリア"
        Me.ToolTip_説明.SetToolTip(Me.Bt_クリア, "表示を全てクリアする")
        Me.Bt_クリア.UseVisualStyleBackColor = False
        '
        'Bt_テキストで表示
        '
        Me.Bt_テキストで表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_テキストで表示.Image = CType(resources.GetObject("Bt_テキストで表示.Image"), System.Drawing.Image)
        Me.Bt_テキストで表示.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_テキストで表示.Location = New System.Drawing.Point(305, 7)
        Me.Bt_テキストで表示.Name = "Bt_テキストで表示"
        Me.Bt_テキストで表示.Size = New System.Drawing.Size(149, 35)
        Me.Bt_テキストで表示.TabIndex = 4
        Me.Bt_テキストで表示.Text = "　テキストで表示"
        Me.ToolTip_説明.SetToolTip(Me.Bt_テキストで表示, "元データ・シャッフル後のデータ、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あるいはシャッフル後のデータを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "テキストで表示")
        Me.Bt_テキストで表示.UseVisualStyleBackColor = True
        '
        'Bt_一括指定
        '
        Me.Bt_一括指定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_一括指定.Location = New System.Drawing.Point(10, 7)
        Me.Bt_一括指定.Name = "Bt_一括指定"
        Me.Bt_一括指定.Size = New System.Drawing.Size(149, 35)
        Me.Bt_一括指定.TabIndex = 0
        Me.Bt_一括指定.Text = "一括指定"
        Me.ToolTip_説明.SetToolTip(Me.Bt_一括指定, "テキストボックスに1行1件で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力したデータを反映させる")
        Me.Bt_一括指定.UseVisualStyleBackColor = True
        '
        'Bt_キャプチャ
        '
        Me.Bt_キャプチャ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_キャプチャ.Image = CType(resources.GetObject("Bt_キャプチャ.Image"), System.Drawing.Image)
        Me.Bt_キャプチャ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_キャプチャ.Location = New System.Drawing.Point(305, 89)
        Me.Bt_キャプチャ.Name = "Bt_キャプチャ"
        Me.Bt_キャプチャ.Size = New System.Drawing.Size(149, 35)
        Me.Bt_キャプチャ.TabIndex = 6
        Me.Bt_キャプチャ.Text = "　 画像として取得"
        Me.ToolTip_説明.SetToolTip(Me.Bt_キャプチャ, "この画面を画像として保存する")
        Me.Bt_キャプチャ.UseVisualStyleBackColor = True
        '
        'Panel_下
        '
        Me.Panel_下.Controls.Add(Me.Bt_キャプチャ)
        Me.Panel_下.Controls.Add(Me.Bt_Excelで表示)
        Me.Panel_下.Controls.Add(Me.Bt_登録値から)
        Me.Panel_下.Controls.Add(Me.Bt_シャッフル)
        Me.Panel_下.Controls.Add(Me.Bt_クリア)
        Me.Panel_下.Controls.Add(Me.Bt_テキストで表示)
        Me.Panel_下.Controls.Add(Me.Bt_一括指定)
        Me.Panel_下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_下.Location = New System.Drawing.Point(0, 337)
        Me.Panel_下.Name = "Panel_下"
        Me.Panel_下.Size = New System.Drawing.Size(464, 130)
        Me.Panel_下.TabIndex = 2
        '
        'F_順番のみ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(464, 467)
        Me.Controls.Add(Me.Panel_中央)
        Me.Controls.Add(Me.Panel_下)
        Me.Controls.Add(Me.Panel_上)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(480, 260)
        Me.Name = "F_順番のみ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "順番のみ入れ替え"
        Me.Panel_上.ResumeLayout(False)
        Me.Panel_上.PerformLayout()
        CType(Me.NumUD_コントロール数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_中央.ResumeLayout(False)
        Me.Panel_中央.PerformLayout()
        Me.Panel_下.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_上 As Panel
    Friend WithEvents Panel_中央 As Panel
    Friend WithEvents ToolTip_説明 As ToolTip
    Friend WithEvents Panel_下 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Text_シャッフル_01 As TextBox
    Friend WithEvents Text_元_01 As TextBox
    Friend WithEvents Bt_一括指定 As Button
    Friend WithEvents Bt_Excelで表示 As Button
    Friend WithEvents Bt_登録値から As Button
    Friend WithEvents Bt_シャッフル As Button
    Friend WithEvents Bt_クリア As Button
    Friend WithEvents Bt_テキストで表示 As Button
    Friend WithEvents NumUD_コントロール数 As NumericUpDown
    Friend WithEvents Bt_キャプチャ As Button
    Friend WithEvents Panel_結果下部 As Panel
End Class
