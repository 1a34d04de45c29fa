<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_グループ名一括変換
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_グループ名一括変換))
        Me.Panel_上 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel_中央 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel_結果下部 = New System.Windows.Forms.Panel()
        Me.Panel_下 = New System.Windows.Forms.Panel()
        Me.Bt_決定 = New System.Windows.Forms.Button()
        Me.Bt_保存 = New System.Windows.Forms.Button()
        Me.Bt_開く = New System.Windows.Forms.Button()
        Me.ToolTip_説明 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_上.SuspendLayout()
        Me.Panel_中央.SuspendLayout()
        Me.Panel_下.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_上
        '
        Me.Panel_上.Controls.Add(Me.Label2)
        Me.Panel_上.Controls.Add(Me.Label1)
        Me.Panel_上.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_上.Location = New System.Drawing.Point(0, 0)
        Me.Panel_上.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_上.Name = "Panel_上"
        Me.Panel_上.Size = New System.Drawing.Size(394, 46)
        Me.Panel_上.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "新規グループ名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "現行グループ名"
        '
        'Panel_中央
        '
        Me.Panel_中央.AutoScroll = True
        Me.Panel_中央.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_中央.Controls.Add(Me.TextBox8)
        Me.Panel_中央.Controls.Add(Me.TextBox6)
        Me.Panel_中央.Controls.Add(Me.TextBox4)
        Me.Panel_中央.Controls.Add(Me.TextBox2)
        Me.Panel_中央.Controls.Add(Me.TextBox7)
        Me.Panel_中央.Controls.Add(Me.TextBox5)
        Me.Panel_中央.Controls.Add(Me.TextBox3)
        Me.Panel_中央.Controls.Add(Me.TextBox1)
        Me.Panel_中央.Controls.Add(Me.Panel_結果下部)
        Me.Panel_中央.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_中央.Location = New System.Drawing.Point(0, 46)
        Me.Panel_中央.Name = "Panel_中央"
        Me.Panel_中央.Size = New System.Drawing.Size(394, 290)
        Me.Panel_中央.TabIndex = 1
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(190, 113)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(172, 29)
        Me.TextBox8.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(190, 78)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(172, 29)
        Me.TextBox6.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(190, 43)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(172, 29)
        Me.TextBox4.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(190, 8)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(172, 29)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox7.Location = New System.Drawing.Point(12, 113)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(172, 29)
        Me.TextBox7.TabIndex = 1
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(12, 78)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(172, 29)
        Me.TextBox5.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(12, 43)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(172, 29)
        Me.TextBox3.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(12, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(172, 29)
        Me.TextBox1.TabIndex = 1
        '
        'Panel_結果下部
        '
        Me.Panel_結果下部.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_結果下部.Location = New System.Drawing.Point(0, 271)
        Me.Panel_結果下部.Name = "Panel_結果下部"
        Me.Panel_結果下部.Size = New System.Drawing.Size(392, 17)
        Me.Panel_結果下部.TabIndex = 2
        '
        'Panel_下
        '
        Me.Panel_下.Controls.Add(Me.Bt_開く)
        Me.Panel_下.Controls.Add(Me.Bt_保存)
        Me.Panel_下.Controls.Add(Me.Bt_決定)
        Me.Panel_下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_下.Location = New System.Drawing.Point(0, 336)
        Me.Panel_下.Name = "Panel_下"
        Me.Panel_下.Size = New System.Drawing.Size(394, 54)
        Me.Panel_下.TabIndex = 0
        '
        'Bt_決定
        '
        Me.Bt_決定.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_決定.Location = New System.Drawing.Point(196, 6)
        Me.Bt_決定.Name = "Bt_決定"
        Me.Bt_決定.Size = New System.Drawing.Size(186, 40)
        Me.Bt_決定.TabIndex = 2
        Me.Bt_決定.Text = "決定"
        Me.Bt_決定.UseVisualStyleBackColor = False
        '
        'Bt_保存
        '
        Me.Bt_保存.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_保存.Image = CType(resources.GetObject("Bt_保存.Image"), System.Drawing.Image)
        Me.Bt_保存.Location = New System.Drawing.Point(19, 6)
        Me.Bt_保存.Name = "Bt_保存"
        Me.Bt_保存.Size = New System.Drawing.Size(40, 40)
        Me.Bt_保存.TabIndex = 0
        Me.ToolTip_説明.SetToolTip(Me.Bt_保存, "グループ名を保存する")
        Me.Bt_保存.UseVisualStyleBackColor = True
        '
        'Bt_開く
        '
        Me.Bt_開く.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_開く.Image = CType(resources.GetObject("Bt_開く.Image"), System.Drawing.Image)
        Me.Bt_開く.Location = New System.Drawing.Point(65, 6)
        Me.Bt_開く.Name = "Bt_開く"
        Me.Bt_開く.Size = New System.Drawing.Size(40, 40)
        Me.Bt_開く.TabIndex = 1
        Me.ToolTip_説明.SetToolTip(Me.Bt_開く, "保存したグループ名を展開する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（現在のグループ数と展開するグループ数が" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一致しない場合は下部のグループ名が展開" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "されません）")
        Me.Bt_開く.UseVisualStyleBackColor = True
        '
        'F_グループ名一括変換
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(394, 390)
        Me.Controls.Add(Me.Panel_中央)
        Me.Controls.Add(Me.Panel_下)
        Me.Controls.Add(Me.Panel_上)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_グループ名一括変換"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "グループ名一括変換"
        Me.Panel_上.ResumeLayout(False)
        Me.Panel_上.PerformLayout()
        Me.Panel_中央.ResumeLayout(False)
        Me.Panel_中央.PerformLayout()
        Me.Panel_下.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_上 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel_中央 As Panel
    Friend WithEvents Panel_下 As Panel
    Friend WithEvents Bt_決定 As Button
    Friend WithEvents Panel_結果下部 As Panel
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Bt_開く As Button
    Friend WithEvents ToolTip_説明 As ToolTip
    Friend WithEvents Bt_保存 As Button
End Class
