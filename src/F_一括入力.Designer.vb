<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_一括入力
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_一括入力))
        Me.Panel_下部 = New System.Windows.Forms.Panel()
        Me.Bt_反映 = New System.Windows.Forms.Button()
        Me.RT_入力 = New System.Windows.Forms.RichTextBox()
        Me.Panel_下部.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_下部
        '
        Me.Panel_下部.Controls.Add(Me.Bt_反映)
        Me.Panel_下部.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_下部.Location = New System.Drawing.Point(0, 264)
        Me.Panel_下部.Name = "Panel_下部"
        Me.Panel_下部.Size = New System.Drawing.Size(425, 49)
        Me.Panel_下部.TabIndex = 1
        '
        'Bt_反映
        '
        Me.Bt_反映.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_反映.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_反映.Location = New System.Drawing.Point(125, 6)
        Me.Bt_反映.Name = "Bt_反映"
        Me.Bt_反映.Size = New System.Drawing.Size(174, 36)
        Me.Bt_反映.TabIndex = 0
        Me.Bt_反映.Text = "反映"
        Me.Bt_反映.UseVisualStyleBackColor = False
        '
        'RT_入力
        '
        Me.RT_入力.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT_入力.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.RT_入力.Location = New System.Drawing.Point(0, 0)
        Me.RT_入力.Name = "RT_入力"
        Me.RT_入力.Size = New System.Drawing.Size(425, 264)
        Me.RT_入力.TabIndex = 0
        Me.RT_入力.Text = ""
        '
        'F_一括入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(425, 313)
        Me.Controls.Add(Me.RT_入力)
        Me.Controls.Add(Me.Panel_下部)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_一括入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "一括入力（1行1件）"
        Me.Panel_下部.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_下部 As Panel
    Friend WithEvents Bt_反映 As Button
    Friend WithEvents RT_入力 As RichTextBox
End Class
