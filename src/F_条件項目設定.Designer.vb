<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_条件項目設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_条件項目設定))
        Me.Check_条件項目1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Text_名称1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combo_データタイプ1 = New System.Windows.Forms.ComboBox()
        Me.Panel_項目1 = New System.Windows.Forms.Panel()
        Me.Panel_項目2 = New System.Windows.Forms.Panel()
        Me.Combo_データタイプ2 = New System.Windows.Forms.ComboBox()
        Me.Text_名称2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Check_条件項目2 = New System.Windows.Forms.CheckBox()
        Me.Panel_項目3 = New System.Windows.Forms.Panel()
        Me.Combo_データタイプ3 = New System.Windows.Forms.ComboBox()
        Me.Text_名称3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Check_条件項目3 = New System.Windows.Forms.CheckBox()
        Me.Panel_項目4 = New System.Windows.Forms.Panel()
        Me.Combo_データタイプ4 = New System.Windows.Forms.ComboBox()
        Me.Text_名称4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Check_条件項目4 = New System.Windows.Forms.CheckBox()
        Me.Panel_項目5 = New System.Windows.Forms.Panel()
        Me.Combo_データタイプ5 = New System.Windows.Forms.ComboBox()
        Me.Text_名称5 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Check_条件項目5 = New System.Windows.Forms.CheckBox()
        Me.Bt_編集 = New System.Windows.Forms.Button()
        Me.Panel_項目1.SuspendLayout()
        Me.Panel_項目2.SuspendLayout()
        Me.Panel_項目3.SuspendLayout()
        Me.Panel_項目4.SuspendLayout()
        Me.Panel_項目5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_条件項目1
        '
        Me.Check_条件項目1.AutoSize = True
        Me.Check_条件項目1.Location = New System.Drawing.Point(34, 12)
        Me.Check_条件項目1.Name = "Check_条件項目1"
        Me.Check_条件項目1.Size = New System.Drawing.Size(98, 27)
        Me.Check_条件項目1.TabIndex = 0
        Me.Check_条件項目1.Text = "条件項目1"
        Me.Check_条件項目1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "条件項目名"
        '
        'Text_名称1
        '
        Me.Text_名称1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称1.Location = New System.Drawing.Point(114, 19)
        Me.Text_名称1.Name = "Text_名称1"
        Me.Text_名称1.Size = New System.Drawing.Size(225, 29)
        Me.Text_名称1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "データタイプ"
        '
        'Combo_データタイプ1
        '
        Me.Combo_データタイプ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_データタイプ1.FormattingEnabled = True
        Me.Combo_データタイプ1.Items.AddRange(New Object() {"テキスト（日本語使用可）", "テキスト（英数字のみ）", "数値（整数のみ）", "数値（小数点込み）"})
        Me.Combo_データタイプ1.Location = New System.Drawing.Point(114, 54)
        Me.Combo_データタイプ1.Name = "Combo_データタイプ1"
        Me.Combo_データタイプ1.Size = New System.Drawing.Size(225, 31)
        Me.Combo_データタイプ1.TabIndex = 1
        '
        'Panel_項目1
        '
        Me.Panel_項目1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_項目1.Controls.Add(Me.Combo_データタイプ1)
        Me.Panel_項目1.Controls.Add(Me.Text_名称1)
        Me.Panel_項目1.Controls.Add(Me.Label2)
        Me.Panel_項目1.Controls.Add(Me.Label1)
        Me.Panel_項目1.Enabled = False
        Me.Panel_項目1.Location = New System.Drawing.Point(16, 23)
        Me.Panel_項目1.Name = "Panel_項目1"
        Me.Panel_項目1.Size = New System.Drawing.Size(350, 106)
        Me.Panel_項目1.TabIndex = 1
        '
        'Panel_項目2
        '
        Me.Panel_項目2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_項目2.Controls.Add(Me.Combo_データタイプ2)
        Me.Panel_項目2.Controls.Add(Me.Text_名称2)
        Me.Panel_項目2.Controls.Add(Me.Label3)
        Me.Panel_項目2.Controls.Add(Me.Label4)
        Me.Panel_項目2.Enabled = False
        Me.Panel_項目2.Location = New System.Drawing.Point(16, 146)
        Me.Panel_項目2.Name = "Panel_項目2"
        Me.Panel_項目2.Size = New System.Drawing.Size(350, 106)
        Me.Panel_項目2.TabIndex = 3
        '
        'Combo_データタイプ2
        '
        Me.Combo_データタイプ2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_データタイプ2.FormattingEnabled = True
        Me.Combo_データタイプ2.Items.AddRange(New Object() {"テキスト（日本語使用可）", "テキスト（英数字のみ）", "数値（整数のみ）", "数値（小数点込み）"})
        Me.Combo_データタイプ2.Location = New System.Drawing.Point(114, 54)
        Me.Combo_データタイプ2.Name = "Combo_データタイプ2"
        Me.Combo_データタイプ2.Size = New System.Drawing.Size(225, 31)
        Me.Combo_データタイプ2.TabIndex = 1
        '
        'Text_名称2
        '
        Me.Text_名称2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称2.Location = New System.Drawing.Point(114, 19)
        Me.Text_名称2.Name = "Text_名称2"
        Me.Text_名称2.Size = New System.Drawing.Size(225, 29)
        Me.Text_名称2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "データタイプ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "条件項目名"
        '
        'Check_条件項目2
        '
        Me.Check_条件項目2.AutoSize = True
        Me.Check_条件項目2.Enabled = False
        Me.Check_条件項目2.Location = New System.Drawing.Point(34, 135)
        Me.Check_条件項目2.Name = "Check_条件項目2"
        Me.Check_条件項目2.Size = New System.Drawing.Size(98, 27)
        Me.Check_条件項目2.TabIndex = 2
        Me.Check_条件項目2.Text = "条件項目2"
        Me.Check_条件項目2.UseVisualStyleBackColor = True
        '
        'Panel_項目3
        '
        Me.Panel_項目3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_項目3.Controls.Add(Me.Combo_データタイプ3)
        Me.Panel_項目3.Controls.Add(Me.Text_名称3)
        Me.Panel_項目3.Controls.Add(Me.Label5)
        Me.Panel_項目3.Controls.Add(Me.Label6)
        Me.Panel_項目3.Enabled = False
        Me.Panel_項目3.Location = New System.Drawing.Point(16, 269)
        Me.Panel_項目3.Name = "Panel_項目3"
        Me.Panel_項目3.Size = New System.Drawing.Size(350, 106)
        Me.Panel_項目3.TabIndex = 5
        '
        'Combo_データタイプ3
        '
        Me.Combo_データタイプ3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_データタイプ3.FormattingEnabled = True
        Me.Combo_データタイプ3.Items.AddRange(New Object() {"テキスト（日本語使用可）", "テキスト（英数字のみ）", "数値（整数のみ）", "数値（小数点込み）"})
        Me.Combo_データタイプ3.Location = New System.Drawing.Point(114, 54)
        Me.Combo_データタイプ3.Name = "Combo_データタイプ3"
        Me.Combo_データタイプ3.Size = New System.Drawing.Size(225, 31)
        Me.Combo_データタイプ3.TabIndex = 1
        '
        'Text_名称3
        '
        Me.Text_名称3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称3.Location = New System.Drawing.Point(114, 19)
        Me.Text_名称3.Name = "Text_名称3"
        Me.Text_名称3.Size = New System.Drawing.Size(225, 29)
        Me.Text_名称3.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "データタイプ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "条件項目名"
        '
        'Check_条件項目3
        '
        Me.Check_条件項目3.AutoSize = True
        Me.Check_条件項目3.Enabled = False
        Me.Check_条件項目3.Location = New System.Drawing.Point(34, 258)
        Me.Check_条件項目3.Name = "Check_条件項目3"
        Me.Check_条件項目3.Size = New System.Drawing.Size(98, 27)
        Me.Check_条件項目3.TabIndex = 4
        Me.Check_条件項目3.Text = "条件項目3"
        Me.Check_条件項目3.UseVisualStyleBackColor = True
        '
        'Panel_項目4
        '
        Me.Panel_項目4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_項目4.Controls.Add(Me.Combo_データタイプ4)
        Me.Panel_項目4.Controls.Add(Me.Text_名称4)
        Me.Panel_項目4.Controls.Add(Me.Label7)
        Me.Panel_項目4.Controls.Add(Me.Label8)
        Me.Panel_項目4.Enabled = False
        Me.Panel_項目4.Location = New System.Drawing.Point(378, 23)
        Me.Panel_項目4.Name = "Panel_項目4"
        Me.Panel_項目4.Size = New System.Drawing.Size(350, 106)
        Me.Panel_項目4.TabIndex = 7
        '
        'Combo_データタイプ4
        '
        Me.Combo_データタイプ4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_データタイプ4.FormattingEnabled = True
        Me.Combo_データタイプ4.Items.AddRange(New Object() {"テキスト（日本語使用可）", "テキスト（英数字のみ）", "数値（整数のみ）", "数値（小数点込み）"})
        Me.Combo_データタイプ4.Location = New System.Drawing.Point(114, 54)
        Me.Combo_データタイプ4.Name = "Combo_データタイプ4"
        Me.Combo_データタイプ4.Size = New System.Drawing.Size(225, 31)
        Me.Combo_データタイプ4.TabIndex = 1
        '
        'Text_名称4
        '
        Me.Text_名称4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称4.Location = New System.Drawing.Point(114, 19)
        Me.Text_名称4.Name = "Text_名称4"
        Me.Text_名称4.Size = New System.Drawing.Size(225, 29)
        Me.Text_名称4.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "データタイプ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "条件項目名"
        '
        'Check_条件項目4
        '
        Me.Check_条件項目4.AutoSize = True
        Me.Check_条件項目4.Enabled = False
        Me.Check_条件項目4.Location = New System.Drawing.Point(396, 12)
        Me.Check_条件項目4.Name = "Check_条件項目4"
        Me.Check_条件項目4.Size = New System.Drawing.Size(98, 27)
        Me.Check_条件項目4.TabIndex = 6
        Me.Check_条件項目4.Text = "条件項目4"
        Me.Check_条件項目4.UseVisualStyleBackColor = True
        '
        'Panel_項目5
        '
        Me.Panel_項目5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_項目5.Controls.Add(Me.Combo_データタイプ5)
        Me.Panel_項目5.Controls.Add(Me.Text_名称5)
        Me.Panel_項目5.Controls.Add(Me.Label9)
        Me.Panel_項目5.Controls.Add(Me.Label10)
        Me.Panel_項目5.Enabled = False
        Me.Panel_項目5.Location = New System.Drawing.Point(378, 146)
        Me.Panel_項目5.Name = "Panel_項目5"
        Me.Panel_項目5.Size = New System.Drawing.Size(350, 106)
        Me.Panel_項目5.TabIndex = 9
        '
        'Combo_データタイプ5
        '
        Me.Combo_データタイプ5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_データタイプ5.FormattingEnabled = True
        Me.Combo_データタイプ5.Items.AddRange(New Object() {"テキスト（日本語使用可）", "テキスト（英数字のみ）", "数値（整数のみ）", "数値（小数点込み）"})
        Me.Combo_データタイプ5.Location = New System.Drawing.Point(114, 54)
        Me.Combo_データタイプ5.Name = "Combo_データタイプ5"
        Me.Combo_データタイプ5.Size = New System.Drawing.Size(225, 31)
        Me.Combo_データタイプ5.TabIndex = 1
        '
        'Text_名称5
        '
        Me.Text_名称5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称5.Location = New System.Drawing.Point(114, 19)
        Me.Text_名称5.Name = "Text_名称5"
        Me.Text_名称5.Size = New System.Drawing.Size(225, 29)
        Me.Text_名称5.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "データタイプ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "条件項目名"
        '
        'Check_条件項目5
        '
        Me.Check_条件項目5.AutoSize = True
        Me.Check_条件項目5.Enabled = False
        Me.Check_条件項目5.Location = New System.Drawing.Point(396, 135)
        Me.Check_条件項目5.Name = "Check_条件項目5"
        Me.Check_条件項目5.Size = New System.Drawing.Size(98, 27)
        Me.Check_条件項目5.TabIndex = 8
        Me.Check_条件項目5.Text = "条件項目5"
        Me.Check_条件項目5.UseVisualStyleBackColor = True
        '
        'Bt_編集
        '
        Me.Bt_編集.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_編集.Location = New System.Drawing.Point(576, 332)
        Me.Bt_編集.Name = "Bt_編集"
        Me.Bt_編集.Size = New System.Drawing.Size(152, 43)
        Me.Bt_編集.TabIndex = 10
        Me.Bt_編集.Text = "編集"
        Me.Bt_編集.UseVisualStyleBackColor = True
        '
        'F_条件項目設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(747, 391)
        Me.Controls.Add(Me.Bt_編集)
        Me.Controls.Add(Me.Check_条件項目5)
        Me.Controls.Add(Me.Check_条件項目3)
        Me.Controls.Add(Me.Panel_項目5)
        Me.Controls.Add(Me.Panel_項目3)
        Me.Controls.Add(Me.Check_条件項目4)
        Me.Controls.Add(Me.Panel_項目4)
        Me.Controls.Add(Me.Check_条件項目2)
        Me.Controls.Add(Me.Panel_項目2)
        Me.Controls.Add(Me.Check_条件項目1)
        Me.Controls.Add(Me.Panel_項目1)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_条件項目設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "条件項目設定"
        Me.Panel_項目1.ResumeLayout(False)
        Me.Panel_項目1.PerformLayout()
        Me.Panel_項目2.ResumeLayout(False)
        Me.Panel_項目2.PerformLayout()
        Me.Panel_項目3.ResumeLayout(False)
        Me.Panel_項目3.PerformLayout()
        Me.Panel_項目4.ResumeLayout(False)
        Me.Panel_項目4.PerformLayout()
        Me.Panel_項目5.ResumeLayout(False)
        Me.Panel_項目5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Check_条件項目1 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Text_名称1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Combo_データタイプ1 As ComboBox
    Friend WithEvents Panel_項目1 As Panel
    Friend WithEvents Panel_項目2 As Panel
    Friend WithEvents Combo_データタイプ2 As ComboBox
    Friend WithEvents Text_名称2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Check_条件項目2 As CheckBox
    Friend WithEvents Panel_項目3 As Panel
    Friend WithEvents Combo_データタイプ3 As ComboBox
    Friend WithEvents Text_名称3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Check_条件項目3 As CheckBox
    Friend WithEvents Panel_項目4 As Panel
    Friend WithEvents Combo_データタイプ4 As ComboBox
    Friend WithEvents Text_名称4 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Check_条件項目4 As CheckBox
    Friend WithEvents Panel_項目5 As Panel
    Friend WithEvents Combo_データタイプ5 As ComboBox
    Friend WithEvents Text_名称5 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Check_条件項目5 As CheckBox
    Friend WithEvents Bt_編集 As Button
End Class
