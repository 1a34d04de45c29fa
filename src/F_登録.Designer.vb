<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_登録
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_登録))
        Me.ToolTip_説明 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bt_条件項目設定 = New System.Windows.Forms.Button()
        Me.Bt_クリア = New System.Windows.Forms.Button()
        Me.Bt_登録 = New System.Windows.Forms.Button()
        Me.Bt_編集 = New System.Windows.Forms.Button()
        Me.Bt_削除 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGV_登録済み一覧 = New System.Windows.Forms.DataGridView()
        Me.Col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text_名称 = New System.Windows.Forms.TextBox()
        Me.Lab_条件項目1 = New System.Windows.Forms.Label()
        Me.Lab_条件項目2 = New System.Windows.Forms.Label()
        Me.Lab_条件項目3 = New System.Windows.Forms.Label()
        Me.Lab_条件項目4 = New System.Windows.Forms.Label()
        Me.Lab_条件項目5 = New System.Windows.Forms.Label()
        Me.Text_条件項目1 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目2 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目3 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目4 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目5 = New System.Windows.Forms.TextBox()
        Me.NumUD_条件項目1 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目2 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目3 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目4 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目5 = New System.Windows.Forms.NumericUpDown()
        Me.SplitC_上下 = New System.Windows.Forms.SplitContainer()
        CType(Me.DGV_登録済み一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitC_上下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitC_上下.Panel1.SuspendLayout()
        Me.SplitC_上下.Panel2.SuspendLayout()
        Me.SplitC_上下.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bt_条件項目設定
        '
        Me.Bt_条件項目設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_条件項目設定.Location = New System.Drawing.Point(335, 12)
        Me.Bt_条件項目設定.Name = "Bt_条件項目設定"
        Me.Bt_条件項目設定.Size = New System.Drawing.Size(142, 29)
        Me.Bt_条件項目設定.TabIndex = 15
        Me.Bt_条件項目設定.Text = "条件項目の設定"
        Me.ToolTip_説明.SetToolTip(Me.Bt_条件項目設定, "登録対象に条件を設定する。この条件は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録一覧から取得する際、抜き出し条件" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "として使用する" & 
                "ことが出来る" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（例：条件項目1の値が50以上の対象のみ、など）")
        Me.Bt_条件項目設定.UseVisualStyleBackColor = True
        '
        'Bt_クリア
        '
        Me.Bt_クリア.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_クリア.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_クリア.Location = New System.Drawing.Point(483, 12)
        Me.Bt_クリア.Name = "Bt_クリア"
        Me.Bt_クリア.Size = New System.Drawing.Size(142, 29)
        Me.Bt_クリア.TabIndex = 16
        Me.Bt_クリア.Text = "表示をクリア"
        Me.ToolTip_説明.SetToolTip(Me.Bt_クリア, "名称と各条件項目の値をクリア")
        Me.Bt_クリア.UseVisualStyleBackColor = False
        '
        'Bt_登録
        '
        Me.Bt_登録.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_登録.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_登録.Location = New System.Drawing.Point(241, 191)
        Me.Bt_登録.Name = "Bt_登録"
        Me.Bt_登録.Size = New System.Drawing.Size(142, 29)
        Me.Bt_登録.TabIndex = 11
        Me.Bt_登録.Text = "登録"
        Me.ToolTip_説明.SetToolTip(Me.Bt_登録, "指定内容で登録")
        Me.Bt_登録.UseVisualStyleBackColor = False
        '
        'Bt_編集
        '
        Me.Bt_編集.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_編集.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_編集.Location = New System.Drawing.Point(389, 191)
        Me.Bt_編集.Name = "Bt_編集"
        Me.Bt_編集.Size = New System.Drawing.Size(142, 29)
        Me.Bt_編集.TabIndex = 12
        Me.Bt_編集.Text = "編集"
        Me.ToolTip_説明.SetToolTip(Me.Bt_編集, "選択対象を指定内容で編集")
        Me.Bt_編集.UseVisualStyleBackColor = False
        '
        'Bt_削除
        '
        Me.Bt_削除.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_削除.Location = New System.Drawing.Point(537, 191)
        Me.Bt_削除.Name = "Bt_削除"
        Me.Bt_削除.Size = New System.Drawing.Size(142, 29)
        Me.Bt_削除.TabIndex = 13
        Me.Bt_削除.Text = "削除"
        Me.ToolTip_説明.SetToolTip(Me.Bt_削除, "選択対象を削除")
        Me.Bt_削除.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Label1.Size = New System.Drawing.Size(110, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "登録済み一覧"
        '
        'DGV_登録済み一覧
        '
        Me.DGV_登録済み一覧.AllowUserToAddRows = False
        Me.DGV_登録済み一覧.AllowUserToDeleteRows = False
        Me.DGV_登録済み一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_登録済み一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_名称, Me.Col_条件項目1, Me.Col_条件項目2, Me.Col_条件項目3, Me.Col_条件項目4, Me.Col_条件項目5})
        Me.DGV_登録済み一覧.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_登録済み一覧.Location = New System.Drawing.Point(0, 36)
        Me.DGV_登録済み一覧.MultiSelect = False
        Me.DGV_登録済み一覧.Name = "DGV_登録済み一覧"
        Me.DGV_登録済み一覧.ReadOnly = True
        Me.DGV_登録済み一覧.RowTemplate.Height = 21
        Me.DGV_登録済み一覧.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_登録済み一覧.Size = New System.Drawing.Size(694, 244)
        Me.DGV_登録済み一覧.TabIndex = 14
        '
        'Col_名称
        '
        Me.Col_名称.HeaderText = "名称"
        Me.Col_名称.Name = "Col_名称"
        Me.Col_名称.ReadOnly = True
        '
        'Col_条件項目1
        '
        Me.Col_条件項目1.HeaderText = "条件1"
        Me.Col_条件項目1.Name = "Col_条件項目1"
        Me.Col_条件項目1.ReadOnly = True
        '
        'Col_条件項目2
        '
        Me.Col_条件項目2.HeaderText = "条件2"
        Me.Col_条件項目2.Name = "Col_条件項目2"
        Me.Col_条件項目2.ReadOnly = True
        '
        'Col_条件項目3
        '
        Me.Col_条件項目3.HeaderText = "条件3"
        Me.Col_条件項目3.Name = "Col_条件項目3"
        Me.Col_条件項目3.ReadOnly = True
        '
        'Col_条件項目4
        '
        Me.Col_条件項目4.HeaderText = "条件4"
        Me.Col_条件項目4.Name = "Col_条件項目4"
        Me.Col_条件項目4.ReadOnly = True
        '
        'Col_条件項目5
        '
        Me.Col_条件項目5.HeaderText = "条件5"
        Me.Col_条件項目5.Name = "Col_条件項目5"
        Me.Col_条件項目5.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "名称"
        '
        'Text_名称
        '
        Me.Text_名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称.Location = New System.Drawing.Point(74, 12)
        Me.Text_名称.Name = "Text_名称"
        Me.Text_名称.Size = New System.Drawing.Size(255, 29)
        Me.Text_名称.TabIndex = 0
        '
        'Lab_条件項目1
        '
        Me.Lab_条件項目1.AutoEllipsis = True
        Me.Lab_条件項目1.Location = New System.Drawing.Point(70, 57)
        Me.Lab_条件項目1.Name = "Lab_条件項目1"
        Me.Lab_条件項目1.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目1.TabIndex = 7
        Me.Lab_条件項目1.Text = "条件項目1"
        Me.Lab_条件項目1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目1.Visible = False
        '
        'Lab_条件項目2
        '
        Me.Lab_条件項目2.AutoEllipsis = True
        Me.Lab_条件項目2.Location = New System.Drawing.Point(70, 101)
        Me.Lab_条件項目2.Name = "Lab_条件項目2"
        Me.Lab_条件項目2.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目2.TabIndex = 7
        Me.Lab_条件項目2.Text = "条件項目2"
        Me.Lab_条件項目2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目2.Visible = False
        '
        'Lab_条件項目3
        '
        Me.Lab_条件項目3.AutoEllipsis = True
        Me.Lab_条件項目3.Location = New System.Drawing.Point(70, 145)
        Me.Lab_条件項目3.Name = "Lab_条件項目3"
        Me.Lab_条件項目3.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目3.TabIndex = 7
        Me.Lab_条件項目3.Text = "条件項目3"
        Me.Lab_条件項目3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目3.Visible = False
        '
        'Lab_条件項目4
        '
        Me.Lab_条件項目4.AutoEllipsis = True
        Me.Lab_条件項目4.Location = New System.Drawing.Point(367, 57)
        Me.Lab_条件項目4.Name = "Lab_条件項目4"
        Me.Lab_条件項目4.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目4.TabIndex = 7
        Me.Lab_条件項目4.Text = "条件項目4"
        Me.Lab_条件項目4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目4.Visible = False
        '
        'Lab_条件項目5
        '
        Me.Lab_条件項目5.AutoEllipsis = True
        Me.Lab_条件項目5.Location = New System.Drawing.Point(367, 101)
        Me.Lab_条件項目5.Name = "Lab_条件項目5"
        Me.Lab_条件項目5.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目5.TabIndex = 7
        Me.Lab_条件項目5.Text = "条件項目5"
        Me.Lab_条件項目5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目5.Visible = False
        '
        'Text_条件項目1
        '
        Me.Text_条件項目1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目1.Location = New System.Drawing.Point(152, 54)
        Me.Text_条件項目1.Name = "Text_条件項目1"
        Me.Text_条件項目1.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目1.TabIndex = 1
        Me.Text_条件項目1.Visible = False
        '
        'Text_条件項目2
        '
        Me.Text_条件項目2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目2.Location = New System.Drawing.Point(152, 98)
        Me.Text_条件項目2.Name = "Text_条件項目2"
        Me.Text_条件項目2.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目2.TabIndex = 2
        Me.Text_条件項目2.Visible = False
        '
        'Text_条件項目3
        '
        Me.Text_条件項目3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目3.Location = New System.Drawing.Point(152, 142)
        Me.Text_条件項目3.Name = "Text_条件項目3"
        Me.Text_条件項目3.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目3.TabIndex = 3
        Me.Text_条件項目3.Visible = False
        '
        'Text_条件項目4
        '
        Me.Text_条件項目4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目4.Location = New System.Drawing.Point(451, 54)
        Me.Text_条件項目4.Name = "Text_条件項目4"
        Me.Text_条件項目4.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目4.TabIndex = 4
        Me.Text_条件項目4.Visible = False
        '
        'Text_条件項目5
        '
        Me.Text_条件項目5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目5.Location = New System.Drawing.Point(451, 98)
        Me.Text_条件項目5.Name = "Text_条件項目5"
        Me.Text_条件項目5.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目5.TabIndex = 5
        Me.Text_条件項目5.Visible = False
        '
        'NumUD_条件項目1
        '
        Me.NumUD_条件項目1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目1.Location = New System.Drawing.Point(152, 54)
        Me.NumUD_条件項目1.Name = "NumUD_条件項目1"
        Me.NumUD_条件項目1.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目1.TabIndex = 6
        Me.NumUD_条件項目1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目1.Visible = False
        '
        'NumUD_条件項目2
        '
        Me.NumUD_条件項目2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目2.Location = New System.Drawing.Point(152, 98)
        Me.NumUD_条件項目2.Name = "NumUD_条件項目2"
        Me.NumUD_条件項目2.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目2.TabIndex = 7
        Me.NumUD_条件項目2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目2.Visible = False
        '
        'NumUD_条件項目3
        '
        Me.NumUD_条件項目3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目3.Location = New System.Drawing.Point(152, 142)
        Me.NumUD_条件項目3.Name = "NumUD_条件項目3"
        Me.NumUD_条件項目3.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目3.TabIndex = 8
        Me.NumUD_条件項目3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目3.Visible = False
        '
        'NumUD_条件項目4
        '
        Me.NumUD_条件項目4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目4.Location = New System.Drawing.Point(451, 54)
        Me.NumUD_条件項目4.Name = "NumUD_条件項目4"
        Me.NumUD_条件項目4.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目4.TabIndex = 9
        Me.NumUD_条件項目4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目4.Visible = False
        '
        'NumUD_条件項目5
        '
        Me.NumUD_条件項目5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目5.Location = New System.Drawing.Point(451, 98)
        Me.NumUD_条件項目5.Name = "NumUD_条件項目5"
        Me.NumUD_条件項目5.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目5.TabIndex = 10
        Me.NumUD_条件項目5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目5.Visible = False
        '
        'SplitC_上下
        '
        Me.SplitC_上下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitC_上下.Location = New System.Drawing.Point(0, 0)
        Me.SplitC_上下.Name = "SplitC_上下"
        Me.SplitC_上下.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitC_上下.Panel1
        '
        Me.SplitC_上下.Panel1.Controls.Add(Me.DGV_登録済み一覧)
        Me.SplitC_上下.Panel1.Controls.Add(Me.Label1)
        Me.SplitC_上下.Panel1MinSize = 280
        '
        'SplitC_上下.Panel2
        '
        Me.SplitC_上下.Panel2.AutoScroll = True
        Me.SplitC_上下.Panel2.Controls.Add(Me.NumUD_条件項目5)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Text_名称)
        Me.SplitC_上下.Panel2.Controls.Add(Me.NumUD_条件項目4)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Label2)
        Me.SplitC_上下.Panel2.Controls.Add(Me.NumUD_条件項目3)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Bt_条件項目設定)
        Me.SplitC_上下.Panel2.Controls.Add(Me.NumUD_条件項目2)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Bt_クリア)
        Me.SplitC_上下.Panel2.Controls.Add(Me.NumUD_条件項目1)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Bt_登録)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Text_条件項目3)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Bt_編集)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Text_条件項目5)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Bt_削除)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Text_条件項目2)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Lab_条件項目1)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Text_条件項目4)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Lab_条件項目2)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Text_条件項目1)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Lab_条件項目3)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Lab_条件項目5)
        Me.SplitC_上下.Panel2.Controls.Add(Me.Lab_条件項目4)
        Me.SplitC_上下.Panel2MinSize = 230
        Me.SplitC_上下.Size = New System.Drawing.Size(694, 516)
        Me.SplitC_上下.SplitterDistance = 280
        Me.SplitC_上下.TabIndex = 15
        '
        'F_登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(694, 516)
        Me.Controls.Add(Me.SplitC_上下)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(710, 555)
        Me.Name = "F_登録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "よく使う対象を登録・編集・削除"
        CType(Me.DGV_登録済み一覧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitC_上下.Panel1.ResumeLayout(False)
        Me.SplitC_上下.Panel1.PerformLayout()
        Me.SplitC_上下.Panel2.ResumeLayout(False)
        Me.SplitC_上下.Panel2.PerformLayout()
        CType(Me.SplitC_上下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitC_上下.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip_説明 As ToolTip
    Friend WithEvents Label1 As Label
    Friend WithEvents DGV_登録済み一覧 As DataGridView
    Friend WithEvents Col_名称 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目1 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目2 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目3 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目4 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目5 As DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents Text_名称 As TextBox
    Friend WithEvents Bt_条件項目設定 As Button
    Friend WithEvents Lab_条件項目1 As Label
    Friend WithEvents Lab_条件項目2 As Label
    Friend WithEvents Lab_条件項目3 As Label
    Friend WithEvents Lab_条件項目4 As Label
    Friend WithEvents Lab_条件項目5 As Label
    Friend WithEvents Text_条件項目1 As TextBox
    Friend WithEvents Text_条件項目2 As TextBox
    Friend WithEvents Text_条件項目3 As TextBox
    Friend WithEvents Text_条件項目4 As TextBox
    Friend WithEvents Text_条件項目5 As TextBox
    Friend WithEvents Bt_登録 As Button
    Friend WithEvents Bt_編集 As Button
    Friend WithEvents Bt_削除 As Button
    Friend WithEvents NumUD_条件項目1 As NumericUpDown
    Friend WithEvents NumUD_条件項目2 As NumericUpDown
    Friend WithEvents NumUD_条件項目3 As NumericUpDown
    Friend WithEvents NumUD_条件項目4 As NumericUpDown
    Friend WithEvents NumUD_条件項目5 As NumericUpDown
    Friend WithEvents Bt_クリア As Button
    Friend WithEvents SplitC_上下 As SplitContainer
End Class
