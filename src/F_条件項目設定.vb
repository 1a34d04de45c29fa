' Shows five numbered condition items, each a check box plus a panel holding a name text box and a
' data-type combo box, fills them from the comma-separated Condition entries and writes them back
' to JoukenFile. SetCtrl points the shared fields Check1, Panel1, Text1 and Combo1 at item N, and
' the load and save loops call it before touching those fields. Checking an item enables its panel
' and the next check box; unchecking disables every later item, with Str1 guarding against the
' events this raises.
Imports System.IO
Imports System.Text
Public Class F_条件項目設定

    Private Sub F_条件項目設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '取得した設定に基づいて各コントロールに設定を反映
        For k As Integer = 0 To 4
            SetCtrl(k + 1)

            TempBox = Split(Condition(k), ",")
            ' Each entry is "True,name,type" or "False,条件項目N,", as written on save, so the first
            ' field converts to the flag.
            FLG = TempBox(0)

            If FLG Then

                ' Checking here fires Check_条件項目_CheckedChanged, which enables this item's panel
                ' and the next check box.
                Check1.Checked = True
                Text1.Text = TempBox(1)
                Combo1.Text = TempBox(2)
                Types(k) = TempBox(2)
            Else
                Text1.Text = ""
                Combo1.SelectedIndex = -1
                Types(k) = ""
                Check1.Checked = False
            End If

        Next
        EndFG = False

    End Sub

    Private Sub Check_条件項目_CheckedChanged(sender As Object, e As EventArgs) Handles Check_条件項目1.CheckedChanged, Check_条件項目5.CheckedChanged, Check_条件項目3.CheckedChanged, Check_条件項目2.CheckedChanged, Check_条件項目4.CheckedChanged

        ' Str1 is set below while later boxes are unchecked in code, so their own change events do
        ' nothing.
        If Str1 = "NoCheck" Then
            Exit Sub
        End If


        Check1 = sender

        If Check1.Checked Then

            ' Takes the number from the last character of the name, so it only works for items 1
            ' to 5. Example: Check_条件項目3 gives I = 4, which enables check 4 and panel 3.
            ' Check_条件項目5 has no next check but still enables panel 5.
            I = CDbl(Mid(Check1.Name, Len(Check1.Name))) + 1


            If I <> 6 Then
                Check2 = Me.Controls("Check_条件項目" & I)
                Check2.Enabled = True
            End If

            Panel1 = Me.Controls("Panel_項目" & I - 1)
            Panel1.Enabled = True

        Else

            Str1 = "NoCheck"

            ' Example: unchecking Check_条件項目2 gives I = 3, so items 3 to 5 are unchecked and
            ' disabled, then panel 2 is disabled.
            I = CDbl(Mid(Check1.Name, Len(Check1.Name))) + 1

            For j As Integer = I To 5
                Check2 = Me.Controls("Check_条件項目" & j)
                Check2.Checked = False
                Check2.Enabled = False

                Panel1 = Me.Controls("Panel_項目" & j)
                Panel1.Enabled = False

            Next

            Str1 = ""

            Panel1 = Me.Controls("Panel_項目" & I - 1)
            Panel1.Enabled = False


        End If

    End Sub

    Private Sub Combo_データタイプ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_データタイプ1.SelectedIndexChanged, Combo_データタイプ5.SelectedIndexChanged, Combo_データタイプ4.SelectedIndexChanged, Combo_データタイプ3.SelectedIndexChanged, Combo_データタイプ2.SelectedIndexChanged
        ' Zero-based index into Types: Combo_データタイプ3 gives 2.
        I = CDbl(Mid(sender.name, Len(sender.name))) - 1

        ' Types is set only in Load, so the warning compares against the loaded type, not the
        ' previous selection.
        If Types(I) Like "テキスト*" And sender.text Like "数値*" Then
            MsgBox("テキストタイプから数値タイプに変更した場合、" & vbNewLine + vbNewLine +
                   "形式に合わないデータは削除されてしまいます。" & vbNewLine + vbNewLine +
                   "ご注意ください", vbExclamation, "【注意】")
        End If

    End Sub

    Private Sub Bt_編集_Click(sender As Object, e As EventArgs) Handles Bt_編集.Click

        'セットされているコントロール状況をチェック

        '何も入力されていない場合
        For k As Integer = 0 To 4

            SetCtrl(k + 1)
            If Check1.Checked Then
                '入力チェック
                If Text1.Text = "" Then
                    ' Leaves without saving, but Condition entries for earlier items have already
                    ' been overwritten.
                    MsgBox("条件項目名を設定してください", vbExclamation, "【注意】")
                    Text1.Select()
                    Exit Sub
                ElseIf Combo1.SelectedIndex = -1 Then
                    MsgBox("データタイプを設定してください", vbExclamation, "【注意】")
                    Combo1.Select()
                    Exit Sub
                End If

                Condition(k) = "True," + Text1.Text + "," + Combo1.Text
            Else

                Condition(k) = "False," + "条件項目" + CStr(k + 1) + ","

            End If


        Next

        'ファイル保存
        Using sw As New StreamWriter(JoukenFile, False, Encoding.Default)
            '書き込む
            For m As Integer = 0 To 4

                ' The file is overwritten with all five lines, one per item in order.
                sw.WriteLine(Condition(m))

            Next
        End Using

        ' Set only after the file is written, so it stays False when the form is closed any other
        ' way.
        EndFG = True

        Close()

    End Sub

    Sub SetCtrl(No As Integer)
        Check1 = Me.Controls("Check_条件項目" & No)

        Panel1 = Me.Controls("Panel_項目" & No)

        ' The name box and combo are looked up inside the panel, not the form, so they must be
        ' children of Panel_項目N.
        Text1 = Panel1.Controls("Text_名称" & No)

        Combo1 = Panel1.Controls("Combo_データタイプ" & No)


    End Sub


End Class
