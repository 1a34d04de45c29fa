<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_表示選択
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
        Me.OP_両方 = New System.Windows.Forms.RadioButton()
        Me.OP_片方 = New System.Windows.Forms.RadioButton()
        Me.Bt_決定 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OP_両方
        '
        Me.OP_両方.AutoSize = True
        Me.OP_両方.Checked = True
        Me.OP_両方.Location = New System.Drawing.Point(24, 16)
        Me.OP_両方.Name = "OP_両方"
        Me.OP_両方.Size = New System.Drawing.Size(180, 27)
        Me.OP_両方.TabIndex = 0
        Me.OP_両方.TabStop = True
        Me.OP_両方.Text = "元データとシャッフル後"
        Me.OP_両方.UseVisualStyleBackColor = True
        '
        'OP_片方
        '
        Me.OP_片方.AutoSize = True
        Me.OP_片方.Location = New System.Drawing.Point(24, 52)
        Me.OP_片方.Name = "OP_片方"
        Me.OP_片方.Size = New System.Drawing.Size(140, 27)
        Me.OP_片方.TabIndex = 1
        Me.OP_片方.Text = "シャッフル後のみ"
        Me.OP_片方.UseVisualStyleBackColor = True
        '
        'Bt_決定
        '
        Me.Bt_決定.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bt_決定.Location = New System.Drawing.Point(75, 94)
        Me.Bt_決定.Name = "Bt_決定"
        Me.Bt_決定.Size = New System.Drawing.Size(150, 36)
        Me.Bt_決定.TabIndex = 2
        Me.Bt_決定.Text = "決定"
        Me.Bt_決定.UseVisualStyleBackColor = False
        '
        'F_表示選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(300, 145)
        Me.Controls.Add(Me.Bt_決定)
        Me.Controls.Add(Me.OP_片方)
        Me.Controls.Add(Me.OP_両方)
        Me.Font = New System.Drawing.Font("メイリオ", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_表示選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "表示する内容"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OP_両方 As RadioButton
    Friend WithEvents OP_片方 As RadioButton
    Friend WithEvents Bt_決定 As Button
End Class
