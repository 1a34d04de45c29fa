Public Class F_表示選択

    Private Sub F_表示選択_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Str2 is "グループ" when F_グループ分け calls; the choices then read for groups.
        If Str2 = "グループ" Then
            OP_両方.Text = "グループ名と対象"
            OP_片方.Text = "対象のみ"
        Else
            OP_両方.Text = "元データとシャッフル後"
            OP_片方.Text = "シャッフル後のみ"
        End If
        ' The flag holds for this call only: the next caller sets it again if it needs it.
        Str2 = ""

        M_変数.EndFG = False

    End Sub

    Private Sub Bt_決定_Click(sender As Object, e As EventArgs) Handles Bt_決定.Click

        ' Str1 and EndFG change only here. Closing any other way leaves EndFG False.
        If OP_両方.Checked Then
            Str1 = "両方"
        Else
            Str1 = "片方"
        End If
        M_変数.EndFG = True

        Me.Close()

    End Sub

End Class
