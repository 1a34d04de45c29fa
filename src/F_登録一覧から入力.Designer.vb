<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_登録一覧から入力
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_登録一覧から入力))
        Me.DGV_登録済み一覧 = New System.Windows.Forms.DataGridView()
        Me.Col_チェック = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_条件項目5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip_説明 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bt_反映 = New System.Windows.Forms.Button()
        Me.Bt_抜き出し = New System.Windows.Forms.Button()
        Me.Bt_クリア = New System.Windows.Forms.Button()
        Me.NumUD_条件項目5 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目4 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目3 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目2 = New System.Windows.Forms.NumericUpDown()
        Me.NumUD_条件項目1 = New System.Windows.Forms.NumericUpDown()
        Me.Text_条件項目3 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目5 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目2 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目4 = New System.Windows.Forms.TextBox()
        Me.Text_条件項目1 = New System.Windows.Forms.TextBox()
        Me.Lab_条件項目5 = New System.Windows.Forms.Label()
        Me.Lab_条件項目4 = New System.Windows.Forms.Label()
        Me.Lab_条件項目3 = New System.Windows.Forms.Label()
        Me.Lab_条件項目2 = New System.Windows.Forms.Label()
        Me.Lab_条件項目1 = New System.Windows.Forms.Label()
        Me.Text_名称 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combo_条件項目1 = New System.Windows.Forms.ComboBox()
        Me.Combo_条件項目2 = New System.Windows.Forms.ComboBox()
        Me.Combo_条件項目3 = New System.Windows.Forms.ComboBox()
        Me.Combo_条件項目4 = New System.Windows.Forms.ComboBox()
        Me.Combo_条件項目5 = New System.Windows.Forms.ComboBox()
        Me.Combo_条件名称 = New System.Windows.Forms.ComboBox()
        Me.GB_つなぎ = New System.Windows.Forms.GroupBox()
        Me.OP_AND = New System.Windows.Forms.RadioButton()
        Me.OP_OR = New System.Windows.Forms.RadioButton()
        Me.Check_全選択_全解除 = New System.Windows.Forms.CheckBox()
        Me.Panel_上 = New System.Windows.Forms.Panel()
        Me.Panel_中央 = New System.Windows.Forms.Panel()
        Me.Panel_中央右 = New System.Windows.Forms.Panel()
        Me.Panel_中央左 = New System.Windows.Forms.Panel()
        Me.Panel_下 = New System.Windows.Forms.Panel()
        CType(Me.DGV_登録済み一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUD_条件項目1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_つなぎ.SuspendLayout()
        Me.Panel_上.SuspendLayout()
        Me.Panel_中央.SuspendLayout()
        Me.Panel_下.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV_登録済み一覧
        '
        Me.DGV_登録済み一覧.AllowUserToAddRows = False
        Me.DGV_登録済み一覧.AllowUserToDeleteRows = False
        Me.DGV_登録済み一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_登録済み一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_チェック, Me.Col_名称, Me.Col_条件項目1, Me.Col_条件項目2, Me.Col_条件項目3, Me.Col_条件項目4, Me.Col_条件項目5})
        Me.DGV_登録済み一覧.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_登録済み一覧.Location = New System.Drawing.Point(20, 0)
        Me.DGV_登録済み一覧.MultiSelect = False
        Me.DGV_登録済み一覧.Name = "DGV_登録済み一覧"
        Me.DGV_登録済み一覧.RowHeadersVisible = False
        Me.DGV_登録済み一覧.RowTemplate.Height = 21
        Me.DGV_登録済み一覧.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_登録済み一覧.Size = New System.Drawing.Size(879, 268)
        Me.DGV_登録済み一覧.TabIndex = 0
        '
        'Col_チェック
        '
        Me.Col_チェック.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_チェック.Frozen = True
        Me.Col_チェック.HeaderText = "選択"
        Me.Col_チェック.Name = "Col_チェック"
        Me.Col_チェック.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_チェック.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_チェック.Width = 65
        '
        'Col_名称
        '
        Me.Col_名称.Frozen = True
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "登録済み一覧"
        '
        'Bt_反映
        '
        Me.Bt_反映.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_反映.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_反映.Location = New System.Drawing.Point(567, 145)
        Me.Bt_反映.Name = "Bt_反映"
        Me.Bt_反映.Size = New System.Drawing.Size(332, 39)
        Me.Bt_反映.TabIndex = 21
        Me.Bt_反映.Text = "反映"
        Me.ToolTip_説明.SetToolTip(Me.Bt_反映, "選択した内容を反映させる")
        Me.Bt_反映.UseVisualStyleBackColor = False
        '
        'Bt_抜き出し
        '
        Me.Bt_抜き出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_抜き出し.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_抜き出し.Location = New System.Drawing.Point(635, 8)
        Me.Bt_抜き出し.Name = "Bt_抜き出し"
        Me.Bt_抜き出し.Size = New System.Drawing.Size(140, 33)
        Me.Bt_抜き出し.TabIndex = 19
        Me.Bt_抜き出し.Text = "指定条件で抜出"
        Me.Bt_抜き出し.UseVisualStyleBackColor = False
        '
        'Bt_クリア
        '
        Me.Bt_クリア.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_クリア.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_クリア.Location = New System.Drawing.Point(781, 8)
        Me.Bt_クリア.Name = "Bt_クリア"
        Me.Bt_クリア.Size = New System.Drawing.Size(118, 33)
        Me.Bt_クリア.TabIndex = 20
        Me.Bt_クリア.Text = "抜出をクリア"
        Me.Bt_クリア.UseVisualStyleBackColor = False
        '
        'NumUD_条件項目5
        '
        Me.NumUD_条件項目5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目5.Location = New System.Drawing.Point(568, 98)
        Me.NumUD_条件項目5.Name = "NumUD_条件項目5"
        Me.NumUD_条件項目5.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目5.TabIndex = 16
        Me.NumUD_条件項目5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目5.Visible = False
        '
        'NumUD_条件項目4
        '
        Me.NumUD_条件項目4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目4.Location = New System.Drawing.Point(568, 54)
        Me.NumUD_条件項目4.Name = "NumUD_条件項目4"
        Me.NumUD_条件項目4.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目4.TabIndex = 13
        Me.NumUD_条件項目4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目4.Visible = False
        '
        'NumUD_条件項目3
        '
        Me.NumUD_条件項目3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目3.Location = New System.Drawing.Point(135, 142)
        Me.NumUD_条件項目3.Name = "NumUD_条件項目3"
        Me.NumUD_条件項目3.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目3.TabIndex = 10
        Me.NumUD_条件項目3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目3.Visible = False
        '
        'NumUD_条件項目2
        '
        Me.NumUD_条件項目2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目2.Location = New System.Drawing.Point(135, 98)
        Me.NumUD_条件項目2.Name = "NumUD_条件項目2"
        Me.NumUD_条件項目2.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目2.TabIndex = 7
        Me.NumUD_条件項目2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目2.Visible = False
        '
        'NumUD_条件項目1
        '
        Me.NumUD_条件項目1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumUD_条件項目1.Location = New System.Drawing.Point(135, 54)
        Me.NumUD_条件項目1.Name = "NumUD_条件項目1"
        Me.NumUD_条件項目1.Size = New System.Drawing.Size(179, 29)
        Me.NumUD_条件項目1.TabIndex = 4
        Me.NumUD_条件項目1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumUD_条件項目1.Visible = False
        '
        'Text_条件項目3
        '
        Me.Text_条件項目3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目3.Location = New System.Drawing.Point(135, 142)
        Me.Text_条件項目3.Name = "Text_条件項目3"
        Me.Text_条件項目3.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目3.TabIndex = 9
        Me.Text_条件項目3.Visible = False
        '
        'Text_条件項目5
        '
        Me.Text_条件項目5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目5.Location = New System.Drawing.Point(568, 98)
        Me.Text_条件項目5.Name = "Text_条件項目5"
        Me.Text_条件項目5.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目5.TabIndex = 15
        Me.Text_条件項目5.Visible = False
        '
        'Text_条件項目2
        '
        Me.Text_条件項目2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目2.Location = New System.Drawing.Point(135, 98)
        Me.Text_条件項目2.Name = "Text_条件項目2"
        Me.Text_条件項目2.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目2.TabIndex = 6
        Me.Text_条件項目2.Visible = False
        '
        'Text_条件項目4
        '
        Me.Text_条件項目4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目4.Location = New System.Drawing.Point(568, 54)
        Me.Text_条件項目4.Name = "Text_条件項目4"
        Me.Text_条件項目4.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目4.TabIndex = 12
        Me.Text_条件項目4.Visible = False
        '
        'Text_条件項目1
        '
        Me.Text_条件項目1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_条件項目1.Location = New System.Drawing.Point(135, 54)
        Me.Text_条件項目1.Name = "Text_条件項目1"
        Me.Text_条件項目1.Size = New System.Drawing.Size(179, 29)
        Me.Text_条件項目1.TabIndex = 3
        Me.Text_条件項目1.Visible = False
        '
        'Lab_条件項目5
        '
        Me.Lab_条件項目5.AutoEllipsis = True
        Me.Lab_条件項目5.Location = New System.Drawing.Point(484, 101)
        Me.Lab_条件項目5.Name = "Lab_条件項目5"
        Me.Lab_条件項目5.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目5.TabIndex = 27
        Me.Lab_条件項目5.Text = "条件項目5"
        Me.Lab_条件項目5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目5.Visible = False
        '
        'Lab_条件項目4
        '
        Me.Lab_条件項目4.AutoEllipsis = True
        Me.Lab_条件項目4.Location = New System.Drawing.Point(484, 57)
        Me.Lab_条件項目4.Name = "Lab_条件項目4"
        Me.Lab_条件項目4.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目4.TabIndex = 28
        Me.Lab_条件項目4.Text = "条件項目4"
        Me.Lab_条件項目4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目4.Visible = False
        '
        'Lab_条件項目3
        '
        Me.Lab_条件項目3.AutoEllipsis = True
        Me.Lab_条件項目3.Location = New System.Drawing.Point(53, 145)
        Me.Lab_条件項目3.Name = "Lab_条件項目3"
        Me.Lab_条件項目3.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目3.TabIndex = 29
        Me.Lab_条件項目3.Text = "条件項目3"
        Me.Lab_条件項目3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目3.Visible = False
        '
        'Lab_条件項目2
        '
        Me.Lab_条件項目2.AutoEllipsis = True
        Me.Lab_条件項目2.Location = New System.Drawing.Point(53, 101)
        Me.Lab_条件項目2.Name = "Lab_条件項目2"
        Me.Lab_条件項目2.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目2.TabIndex = 30
        Me.Lab_条件項目2.Text = "条件項目2"
        Me.Lab_条件項目2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目2.Visible = False
        '
        'Lab_条件項目1
        '
        Me.Lab_条件項目1.AutoEllipsis = True
        Me.Lab_条件項目1.Location = New System.Drawing.Point(53, 57)
        Me.Lab_条件項目1.Name = "Lab_条件項目1"
        Me.Lab_条件項目1.Size = New System.Drawing.Size(80, 23)
        Me.Lab_条件項目1.TabIndex = 31
        Me.Lab_条件項目1.Text = "条件項目1"
        Me.Lab_条件項目1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_条件項目1.Visible = False
        '
        'Text_名称
        '
        Me.Text_名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Text_名称.Location = New System.Drawing.Point(59, 10)
        Me.Text_名称.Name = "Text_名称"
        Me.Text_名称.Size = New System.Drawing.Size(255, 29)
        Me.Text_名称.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 23)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "名称"
        '
        'Combo_条件項目1
        '
        Me.Combo_条件項目1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_条件項目1.FormattingEnabled = True
        Me.Combo_条件項目1.Location = New System.Drawing.Point(320, 53)
        Me.Combo_条件項目1.Name = "Combo_条件項目1"
        Me.Combo_条件項目1.Size = New System.Drawing.Size(146, 31)
        Me.Combo_条件項目1.TabIndex = 5
        Me.Combo_条件項目1.Visible = False
        '
        'Combo_条件項目2
        '
        Me.Combo_条件項目2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_条件項目2.FormattingEnabled = True
        Me.Combo_条件項目2.Location = New System.Drawing.Point(320, 97)
        Me.Combo_条件項目2.Name = "Combo_条件項目2"
        Me.Combo_条件項目2.Size = New System.Drawing.Size(146, 31)
        Me.Combo_条件項目2.TabIndex = 8
        Me.Combo_条件項目2.Visible = False
        '
        'Combo_条件項目3
        '
        Me.Combo_条件項目3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_条件項目3.FormattingEnabled = True
        Me.Combo_条件項目3.Location = New System.Drawing.Point(320, 141)
        Me.Combo_条件項目3.Name = "Combo_条件項目3"
        Me.Combo_条件項目3.Size = New System.Drawing.Size(146, 31)
        Me.Combo_条件項目3.TabIndex = 11
        Me.Combo_条件項目3.Visible = False
        '
        'Combo_条件項目4
        '
        Me.Combo_条件項目4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_条件項目4.FormattingEnabled = True
        Me.Combo_条件項目4.Location = New System.Drawing.Point(753, 53)
        Me.Combo_条件項目4.Name = "Combo_条件項目4"
        Me.Combo_条件項目4.Size = New System.Drawing.Size(146, 31)
        Me.Combo_条件項目4.TabIndex = 14
        Me.Combo_条件項目4.Visible = False
        '
        'Combo_条件項目5
        '
        Me.Combo_条件項目5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_条件項目5.FormattingEnabled = True
        Me.Combo_条件項目5.Location = New System.Drawing.Point(753, 97)
        Me.Combo_条件項目5.Name = "Combo_条件項目5"
        Me.Combo_条件項目5.Size = New System.Drawing.Size(146, 31)
        Me.Combo_条件項目5.TabIndex = 17
        Me.Combo_条件項目5.Visible = False
        '
        'Combo_条件名称
        '
        Me.Combo_条件名称.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_条件名称.FormattingEnabled = True
        Me.Combo_条件名称.Items.AddRange(New Object() {"", "に一致する", "を含む", "から始まる", "で終わる", "に一致しない", "を含まない", "から始まらない", "で終わらない"})
        Me.Combo_条件名称.Location = New System.Drawing.Point(320, 9)
        Me.Combo_条件名称.Name = "Combo_条件名称"
        Me.Combo_条件名称.Size = New System.Drawing.Size(146, 31)
        Me.Combo_条件名称.TabIndex = 2
        '
        'GB_つなぎ
        '
        Me.GB_つなぎ.Controls.Add(Me.OP_AND)
        Me.GB_つなぎ.Controls.Add(Me.OP_OR)
        Me.GB_つなぎ.Location = New System.Drawing.Point(488, 1)
        Me.GB_つなぎ.Name = "GB_つなぎ"
        Me.GB_つなぎ.Size = New System.Drawing.Size(141, 47)
        Me.GB_つなぎ.TabIndex = 18
        Me.GB_つなぎ.TabStop = False
        '
        'OP_AND
        '
        Me.OP_AND.AutoSize = True
        Me.OP_AND.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_AND.Location = New System.Drawing.Point(71, 15)
        Me.OP_AND.Name = "OP_AND"
        Me.OP_AND.Size = New System.Drawing.Size(60, 27)
        Me.OP_AND.TabIndex = 1
        Me.OP_AND.Text = "AND"
        Me.OP_AND.UseVisualStyleBackColor = True
        '
        'OP_OR
        '
        Me.OP_OR.AutoSize = True
        Me.OP_OR.Checked = True
        Me.OP_OR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_OR.Location = New System.Drawing.Point(10, 15)
        Me.OP_OR.Name = "OP_OR"
        Me.OP_OR.Size = New System.Drawing.Size(49, 27)
        Me.OP_OR.TabIndex = 0
        Me.OP_OR.TabStop = True
        Me.OP_OR.Text = "OR"
        Me.OP_OR.UseVisualStyleBackColor = True
        '
        'Check_全選択_全解除
        '
        Me.Check_全選択_全解除.AutoSize = True
        Me.Check_全選択_全解除.Enabled = False
        Me.Check_全選択_全解除.Location = New System.Drawing.Point(46, 35)
        Me.Check_全選択_全解除.Name = "Check_全選択_全解除"
        Me.Check_全選択_全解除.Size = New System.Drawing.Size(126, 27)
        Me.Check_全選択_全解除.TabIndex = 0
        Me.Check_全選択_全解除.Text = "全選択/全解除"
        Me.Check_全選択_全解除.UseVisualStyleBackColor = True
        '
        'Panel_上
        '
        Me.Panel_上.Controls.Add(Me.Check_全選択_全解除)
        Me.Panel_上.Controls.Add(Me.Label1)
        Me.Panel_上.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_上.Location = New System.Drawing.Point(0, 0)
        Me.Panel_上.Name = "Panel_上"
        Me.Panel_上.Size = New System.Drawing.Size(919, 64)
        Me.Panel_上.TabIndex = 0
        '
        'Panel_中央
        '
        Me.Panel_中央.Controls.Add(Me.DGV_登録済み一覧)
        Me.Panel_中央.Controls.Add(Me.Panel_中央右)
        Me.Panel_中央.Controls.Add(Me.Panel_中央左)
        Me.Panel_中央.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_中央.Location = New System.Drawing.Point(0, 64)
        Me.Panel_中央.Name = "Panel_中央"
        Me.Panel_中央.Size = New System.Drawing.Size(919, 268)
        Me.Panel_中央.TabIndex = 1
        '
        'Panel_中央右
        '
        Me.Panel_中央右.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_中央右.Location = New System.Drawing.Point(899, 0)
        Me.Panel_中央右.Name = "Panel_中央右"
        Me.Panel_中央右.Size = New System.Drawing.Size(20, 268)
        Me.Panel_中央右.TabIndex = 2
        '
        'Panel_中央左
        '
        Me.Panel_中央左.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_中央左.Location = New System.Drawing.Point(0, 0)
        Me.Panel_中央左.Name = "Panel_中央左"
        Me.Panel_中央左.Size = New System.Drawing.Size(20, 268)
        Me.Panel_中央左.TabIndex = 1
        '
        'Panel_下
        '
        Me.Panel_下.Controls.Add(Me.GB_つなぎ)
        Me.Panel_下.Controls.Add(Me.Combo_条件項目3)
        Me.Panel_下.Controls.Add(Me.Combo_条件項目5)
        Me.Panel_下.Controls.Add(Me.Combo_条件項目2)
        Me.Panel_下.Controls.Add(Me.Combo_条件項目4)
        Me.Panel_下.Controls.Add(Me.Combo_条件名称)
        Me.Panel_下.Controls.Add(Me.Combo_条件項目1)
        Me.Panel_下.Controls.Add(Me.NumUD_条件項目5)
        Me.Panel_下.Controls.Add(Me.NumUD_条件項目4)
        Me.Panel_下.Controls.Add(Me.NumUD_条件項目3)
        Me.Panel_下.Controls.Add(Me.NumUD_条件項目2)
        Me.Panel_下.Controls.Add(Me.NumUD_条件項目1)
        Me.Panel_下.Controls.Add(Me.Text_条件項目3)
        Me.Panel_下.Controls.Add(Me.Text_条件項目5)
        Me.Panel_下.Controls.Add(Me.Text_条件項目2)
        Me.Panel_下.Controls.Add(Me.Text_条件項目4)
        Me.Panel_下.Controls.Add(Me.Text_条件項目1)
        Me.Panel_下.Controls.Add(Me.Lab_条件項目5)
        Me.Panel_下.Controls.Add(Me.Lab_条件項目4)
        Me.Panel_下.Controls.Add(Me.Lab_条件項目3)
        Me.Panel_下.Controls.Add(Me.Lab_条件項目2)
        Me.Panel_下.Controls.Add(Me.Lab_条件項目1)
        Me.Panel_下.Controls.Add(Me.Text_名称)
        Me.Panel_下.Controls.Add(Me.Label2)
        Me.Panel_下.Controls.Add(Me.Bt_反映)
        Me.Panel_下.Controls.Add(Me.Bt_クリア)
        Me.Panel_下.Controls.Add(Me.Bt_抜き出し)
        Me.Panel_下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_下.Location = New System.Drawing.Point(0, 332)
        Me.Panel_下.Name = "Panel_下"
        Me.Panel_下.Size = New System.Drawing.Size(919, 200)
        Me.Panel_下.TabIndex = 1
        '
        'F_登録一覧から入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(919, 532)
        Me.Controls.Add(Me.Panel_中央)
        Me.Controls.Add(Me.Panel_下)
        Me.Controls.Add(Me.Panel_上)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(935, 570)
        Me.Name = "F_登録一覧から入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "登録一覧から指定"
        CType(Me.DGV_登録済み一覧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUD_条件項目1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_つなぎ.ResumeLayout(False)
        Me.GB_つなぎ.PerformLayout()
        Me.Panel_上.ResumeLayout(False)
        Me.Panel_上.PerformLayout()
        Me.Panel_中央.ResumeLayout(False)
        Me.Panel_下.ResumeLayout(False)
        Me.Panel_下.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGV_登録済み一覧 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Col_チェック As DataGridViewCheckBoxColumn
    Friend WithEvents Col_名称 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目1 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目2 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目3 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目4 As DataGridViewTextBoxColumn
    Friend WithEvents Col_条件項目5 As DataGridViewTextBoxColumn
    Friend WithEvents ToolTip_説明 As ToolTip
    Friend WithEvents Bt_抜き出し As Button
    Friend WithEvents Bt_クリア As Button
    Friend WithEvents NumUD_条件項目5 As NumericUpDown
    Friend WithEvents NumUD_条件項目4 As NumericUpDown
    Friend WithEvents NumUD_条件項目3 As NumericUpDown
    Friend WithEvents NumUD_条件項目2 As NumericUpDown
    Friend WithEvents NumUD_条件項目1 As NumericUpDown
    Friend WithEvents Text_条件項目3 As TextBox
    Friend WithEvents Text_条件項目5 As TextBox
    Friend WithEvents Text_条件項目2 As TextBox
    Friend WithEvents Text_条件項目4 As TextBox
    Friend WithEvents Text_条件項目1 As TextBox
    Friend WithEvents Lab_条件項目5 As Label
    Friend WithEvents Lab_条件項目4 As Label
    Friend WithEvents Lab_条件項目3 As Label
    Friend WithEvents Lab_条件項目2 As Label
    Friend WithEvents Lab_条件項目1 As Label
    Friend WithEvents Text_名称 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Combo_条件項目1 As ComboBox
    Friend WithEvents Combo_条件項目2 As ComboBox
    Friend WithEvents Combo_条件項目3 As ComboBox
    Friend WithEvents Combo_条件項目4 As ComboBox
    Friend WithEvents Combo_条件項目5 As ComboBox
    Friend WithEvents Combo_条件名称 As ComboBox
    Friend WithEvents Bt_反映 As Button
    Friend WithEvents GB_つなぎ As GroupBox
    Friend WithEvents OP_AND As RadioButton
    Friend WithEvents OP_OR As RadioButton
    Friend WithEvents Check_全選択_全解除 As CheckBox
    Friend WithEvents Panel_上 As Panel
    Friend WithEvents Panel_中央 As Panel
    Friend WithEvents Panel_中央右 As Panel
    Friend WithEvents Panel_中央左 As Panel
    Friend WithEvents Panel_下 As Panel
End Class
