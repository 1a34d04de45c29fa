''' <summary>
''' Shows MotoText in a rich text box for editing. The reflect button copies the edited text back to
''' MotoText and sets EndFG to True before closing. Any other way of closing leaves EndFG False, as
''' set on load.
''' </summary>
Public Class F_一括入力

    Private Sub F_一括入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        With RT_入力
            .Text = MotoText
            .Select()
            ' Moving the caret to the end and scrolling to it lets typing continue after the
            ' existing text.
            .SelectionStart = .TextLength
            .ScrollToCaret()
        End With

        M_変数.EndFG = False

    End Sub

    Private Sub Bt_反映_Click(sender As Object, e As EventArgs) Handles Bt_反映.Click

        ' Empty input is refused, and MotoText and EndFG stay unchanged.
        If RT_入力.Text = "" Then
            MsgBox("反映させるデータを登録してください", MsgBoxStyle.Exclamation, "【注意】")
            RT_入力.Select()
            Exit Sub
        End If


        MotoText = RT_入力.Text
        M_変数.EndFG = True

        Me.Close()

    End Sub

End Class
