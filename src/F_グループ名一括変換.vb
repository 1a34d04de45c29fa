' Builds one row of paired text boxes for each current group name in TempBox: the left box is
' read-only and shows the current name, and the right box takes the new name. 決定 checks that every
' new box is filled, copies the names into TempBox2, sets EndFG to True and closes. 保存 appends the
' new names as one comma-joined line to GroupFile. 開く reads those lines into Groups and shows
' F_グループ名履歴. If EndFG is then True, it copies Groups into the new boxes. ClearPanelCtrl has to run
' before rows are built, because it resets PosX and PosY.
Imports System.IO

Public Class F_グループ名一括変換

    '-------------------------------------------------------------------------------
    '　フォームロード
    '-------------------------------------------------------------------------------
    Private Sub F_グループ名一括変換_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim N00 As Integer

        'テキストボックスの初期化
        Call ClearPanelCtrl()

        '呼出側から設定された、現行グループ名のテキストボックス数分繰り返し
        For N00 = 0 To UBound(TempBox)
            Text1 = New TextBox
            With Text1
                ' The two-digit suffix lets other handlers find boxes by name, so index 0 becomes
                ' "Text_現行_01".
                .Name = "Text_現行_" & Format(N00 + 1, "00")
                .Bounds = New Rectangle(PosX, PosY, 172, 29)
                .ReadOnly = True
                .BackColor = Color.FromArgb(240, 240, 240)
                .TabStop = False
            End With

            Text2 = New TextBox
            With Text2
                ' This box has the same number as its current-name box, so row N pairs "Text_現行_N"
                ' with "Text_新規_N".
                .Name = "Text_新規_" & Format(N00 + 1, "00")
                .Bounds = New Rectangle(PosX + 178, PosY, 172, 29)
                .ImeMode = ImeMode.Hiragana
                AddHandler .Enter, AddressOf Text_Enter
                AddHandler .KeyDown, AddressOf Text_KeyDown
            End With
            Panel_中央.Controls.Add(Text1)
            Panel_中央.Controls.Add(Text2)
            Text1.Text = TempBox(N00)
            ' Rows are 35 px apart, so the 29-px-high boxes leave a 6-px gap.
            PosY += 35
        Next N00

        '「新規グループ名」の最初のテキストボックスを選択
        Panel_中央.Controls("Text_新規_01").Select()

        ' Within this form only 決定 sets EndFG to True, so closing any other way leaves it False.
        EndFG = False

    End Sub
    '<<フォームロード end>>

    '-------------------------------------------------------------------------------
    '　保存ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub Bt_保存_Click(sender As Object, e As EventArgs) Handles Bt_保存.Click

        '入力内容の再確認
        Str1 = MsgBox("グループ名を保存します。よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "【確認】")

        If Str1 = vbNo Then
            Exit Sub
        Else
            Str1 = ""
            ' Boxes are checked in Controls order, and one empty box stops the save before
            ' anything is written.
            For Each C1 As Control In Panel_中央.Controls
                If C1.Name Like "Text_新規_*" Then
                    If C1.Text = "" Then
                        MsgBox("グループ名を入力してください", MsgBoxStyle.Exclamation, "【注意】")
                        C1.Select()
                        Exit Sub
                    End If
                    Str1 &= C1.Text & ","
                End If
            Next
            ' Removes the trailing comma, so "a,b," becomes "a,b".
            Str1 = Mid(Str1, 1, Len(Str1) - 1)

            ' Opens the file in append mode with the system default encoding, so each save adds
            ' one line.
            Using W1 = New StreamWriter(GroupFile, True, System.Text.Encoding.Default)
                W1.WriteLine(Str1)
            End Using
            MsgBox("保存しました" & vbCrLf & vbCrLf & Str1, MsgBoxStyle.Information, "【報告】")
        End If

    End Sub
    '<<保存ボタンクリック end>>

    '-------------------------------------------------------------------------------
    '　開くボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub Bt_開く_Click(sender As Object, e As EventArgs) Handles Bt_開く.Click

        Dim N00 As Integer

        ReDim Groups(0)
        I = 0
        J = 0

        '保存してあるグループ名を読み込む
        Using R1 = New StreamReader(GroupFile, System.Text.Encoding.Default)
            Do Until R1.EndOfStream
                Str1 = R1.ReadLine
                If Str1 <> "" Then
                    Groups(I) = Str1
                    TempBox3 = Split(Str1, ",")
                    If TempBox3.Length - 1 > J Then J = TempBox3.Length - 1
                    I += 1
                    ReDim Preserve Groups(I)
                End If
            Loop
        End Using

        If I = 0 Then
            MsgBox("読み込み対象が存在しません", MsgBoxStyle.Exclamation, "【注意】")
            Exit Sub
        End If

        ' Groups is read again after this modal dialog returns.
        F_グループ名履歴.ShowDialog()

        If EndFG = True Then
            '「新規グループ名」のテキストボックスに、呼び出したグループ名履歴の値を設定する
            I = (Panel_中央.Controls.Count - 1) / 2
            J = Groups.Length
            ' Fills only as many rows as both sides have. With 3 rows and a Groups length of 2,
            ' rows 1 and 2 are set.
            If I < J Then J = I

            For N00 = 0 To J - 1
                Ctrl1 = Panel_中央.Controls.Item("Text_新規_" & Format(N00 + 1, "00"))
                Ctrl1.Text = Groups(N00)
            Next N00
            ' 展開の結果は使ったので、決定せずに閉じた時に名前を返さない
            EndFG = False
        End If

    End Sub
    '<<開くボタンクリック end>>

    '-------------------------------------------------------------------------------
    '　決定ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub Bt_決定_Click(sender As Object, e As EventArgs) Handles Bt_決定.Click

        Dim N00 As Integer

        '「新規グループ名」のテキストボックス数を取得
        I = (Panel_中央.Controls.Count - 1) / 2

        '「新規グループ名」のテキストボックス数分の入力チェック
        '   中身が空だった場合はそのテキストボックスにフォーカスを設定
        For N00 = 1 To I
            ' N00 is 1-based to match the box names, while TempBox2 is 0-based.
            Text1 = Panel_中央.Controls("Text_新規_" & Format(N00, "00"))
            If Text1.Text = "" Then
                MsgBox("新規グループ名を指定してください", MsgBoxStyle.Exclamation, "【注意】")
                Text1.Select()
                Exit Sub
            Else
                TempBox2(N00 - 1) = Text1.Text
            End If
        Next N00

        '終了フラグをセットする
        EndFG = True

        'フォームを閉じる
        Me.Close()

    End Sub
    '<<決定ボタンクリック end>>

    Private Sub Text_Enter(sender As Object, e As EventArgs)

        '呼出元のTextBoxを変数にセットする
        Text1 = sender

        'テキストの内容を選択する
        Text1.SelectionStart = 0
        ' Selecting all the text means typing replaces the existing name.
        Text1.SelectionLength = Text1.TextLength

    End Sub

    '-------------------------------------------------------------------------------
    '　上下キー押下時処理
    '-------------------------------------------------------------------------------
    Private Sub Text_KeyDown(sender As Object, e As KeyEventArgs)

        If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up) Then Exit Sub

        '呼出元のTextBoxを変数にセットする
        Text1 = sender

        '呼出元TextBox名の数字部分を取得し、上下キー方向に応じて１加算/減算する
        I = Mid(Text1.Name, InStrRev(Text1.Name, "_") + 1)
        If e.KeyCode = Keys.Down Then I += 1
        If e.KeyCode = Keys.Up Then I -= 1

        '変更したコントロール名で、コントロールを検索し存在する場合はフォーカスを設定する
        Text1 = Panel_中央.Controls("Text_新規_" & Format(I, "00"))
        ' Past the first or last row the lookup finds nothing, so focus stays where it is.
        If Not Text1 Is Nothing Then Text1.Select()

    End Sub
    '<<上下キー押下時処理 end>>

    '-------------------------------------------------------------------------------
    '　「現行グループ」・「新規グループ」の各テキストボックスをクリア
    '-------------------------------------------------------------------------------
    Sub ClearPanelCtrl()

        'PanelControlの数を取得
        I = Panel_中央.Controls.Count

        ' Walks backward from the last control and removes everything except Panel_結果下部, stopping
        ' when only that control remains.
        Do Until Panel_中央.Controls.Count = 1
            'PanelControlの「Panel_結果下部」以外をすべて削除
            Ctrl1 = Panel_中央.Controls.Item(I - 1)
            If Ctrl1.Name <> "Panel_結果下部" Then Panel_中央.Controls.Remove(Ctrl1)
            I -= 1
        Loop

        '変数にパネル内の位置を初期化
        PosX = 12
        ' Resets the start position so rebuilt rows begin at the top of the panel.
        PosY = 8

    End Sub
    '<<テキストボックスをクリア end>>

End Class
