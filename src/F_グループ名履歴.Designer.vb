<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_グループ名履歴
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_グループ名履歴))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LV_一覧 = New System.Windows.Forms.ListView()
        Me.Bt_削除 = New System.Windows.Forms.Button()
        Me.Bt_展開 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "グループ一覧"
        '
        'LV_一覧
        '
        Me.LV_一覧.FullRowSelect = True
        Me.LV_一覧.GridLines = True
        Me.LV_一覧.HideSelection = False
        Me.LV_一覧.Location = New System.Drawing.Point(16, 33)
        Me.LV_一覧.MultiSelect = False
        Me.LV_一覧.Name = "LV_一覧"
        Me.LV_一覧.Size = New System.Drawing.Size(549, 267)
        Me.LV_一覧.TabIndex = 0
        Me.LV_一覧.UseCompatibleStateImageBehavior = False
        Me.LV_一覧.View = System.Windows.Forms.View.Details
        '
        'Bt_削除
        '
        Me.Bt_削除.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_削除.Location = New System.Drawing.Point(16, 311)
        Me.Bt_削除.Name = "Bt_削除"
        Me.Bt_削除.Size = New System.Drawing.Size(101, 45)
        Me.Bt_削除.TabIndex = 1
        Me.Bt_削除.Text = "削除"
        Me.Bt_削除.UseVisualStyleBackColor = True
        '
        'Bt_展開
        '
        Me.Bt_展開.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_展開.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_展開.Location = New System.Drawing.Point(464, 311)
        Me.Bt_展開.Name = "Bt_展開"
        Me.Bt_展開.Size = New System.Drawing.Size(101, 45)
        Me.Bt_展開.TabIndex = 2
        Me.Bt_展開.Text = "展開"
        Me.Bt_展開.UseVisualStyleBackColor = False
        '
        'F_グループ名履歴
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(593, 373)
        Me.Controls.Add(Me.Bt_展開)
        Me.Controls.Add(Me.Bt_削除)
        Me.Controls.Add(Me.LV_一覧)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_グループ名履歴"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "グループ名履歴"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents LV_一覧 As ListView
    Friend WithEvents Bt_削除 As Button
    Friend WithEvents Bt_展開 As Button
End Class
