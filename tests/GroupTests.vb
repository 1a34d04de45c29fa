''' <summary>
''' Drives F_グループ分け through its buttons and the dialogs it opens, and checks what the form leaves
''' behind: result boxes in Panel_結果, message texts, lines in the group-name file, Str2 and standard
''' output. Each test hands a lambda to グループ分けで, which passes it to 実行 with optional registered-data
''' and group-name file contents. Responses for a dialog or message box are set up before the click
''' that shows it. 結果 reads one column of result boxes back by the Text_&lt;column&gt;_NN naming
''' that the forms use, so tests compare whole columns as arrays.
''' </summary>
Public Class F_グループ分け試験

    Private Shared Function 結果(f As F_グループ分け, 列 As String) As String()
        ' Panel_結果 holds one extra control plus two boxes per row, so seven rows give (15 - 1) / 2
        ' = 7, and rows are read 01 to 07 in order.
        Return Enumerable.Range(1, (f.Panel_結果.Controls.Count - 1) / 2).Select(Function(n) f.Panel_結果.Controls("Text_" & 列 & "_" & Format(n, "00")).Text).ToArray()
    End Function

    Private Shared Sub グループ分けで(操作 As Action(Of F_グループ分け), Optional 登録 As String = Nothing, Optional グループ As String = Nothing)
        実行(Sub() メニューから開く("Bt_グループ分け", 操作), 登録, グループ:=グループ)
    End Sub

    ' 入力した対象を指定のグループ数でシャッフルする
    Private Shared Sub シャッフル(f As F_グループ分け, 対象 As String, グループ数 As Integer)
        ' The item list is set first, then the group count, and only then is Bt_シャッフル clicked.
        f.Text_対象一覧.Text = 対象
        f.NumUD_グループ数.Value = グループ数
        ボタン(f, "Bt_シャッフル").PerformClick()
    End Sub

    <Fact>
    Public Sub シャッフル後グループ分けは件数の差が1以内で奇数グループに色を付け2件未満なら注意する()
        グループ分けで(Sub(f)
                          ' 入力した改行は Mono では vbLf
                          メッセージ応答()
                          シャッフル(f, "a" & vbLf, 2)
                          ' A single item followed by a line break still counts as one item, so
                          ' the shuffle is refused with the under-two warning.
                          Assert.Equal({"シャッフルを行うには2件以上のデータが必要です"}, 表示メッセージ)
                          シャッフル(f, String.Join(vbLf, "abcdefg".Select(Function(c) c.ToString())) & vbLf, 3)
                          ' Seven items in three groups give group sizes 3, 2 and 2, which differ
                          ' by at most one, and the first group takes the extra item. Groups are
                          ' numbered in row order.
                          Assert.Equal({"1", "1", "1", "2", "2", "3", "3"}, 結果(f, "グループ"))
                          ' Sorting and joining the shuffled column shows that it is a reordering
                          ' of the input, with no item lost or repeated.
                          Assert.Equal("abcdefg", String.Concat(結果(f, "シャッフル").OrderBy(Function(s) s)))
                          ' Rows in odd groups (1 and 3) get this pale yellow, so row 01 (group 1)
                          ' and row 07 (group 3) are coloured while row 04 (group 2) stays white.
                          Assert.Equal(Color.FromArgb(255, 255, 200), f.Panel_結果.Controls("Text_シャッフル_01").BackColor)
                          Assert.Equal(Color.FromArgb(255, 255, 255), f.Panel_結果.Controls("Text_シャッフル_04").BackColor)
                          Assert.Equal(Color.FromArgb(255, 255, 200), f.Panel_結果.Controls("Text_グループ_07").BackColor)
                      End Sub)
    End Sub

    <Fact>
    Public Sub グループ名一括変換は各グループ名を置き換え空の名前とシャッフル前は注意する()
        グループ分けで(Sub(f)
                          メッセージ応答()
                          ボタン(f, "Bt_一括変換").PerformClick()
                          シャッフル(f, "a" & vbCrLf & "b" & vbCrLf & "c", 2)
                          応答(Of F_グループ名一括変換)("F_グループ名一括変換",
                              Sub(g)
                                  ' Three items shuffled into two groups give two current names,
                                  ' "1" and "2", listed in order.
                                  Assert.Equal("2", g.Panel_中央.Controls("Text_現行_02").Text)
                                  g.Panel_中央.Controls("Text_新規_01").Text = "赤"
                                  メッセージ応答()
                                  ' With Text_新規_02 still empty, the first 決定 only warns. The
                                  ' second 決定, after both names are filled, applies them.
                                  g.Bt_決定.PerformClick()
                                  g.Panel_中央.Controls("Text_新規_02").Text = "白"
                                  g.Bt_決定.PerformClick()
                              End Sub)
                          ボタン(f, "Bt_一括変換").PerformClick()
                          ' The first warning comes from clicking 一括変換 before any shuffle. The
                          ' second comes from the first 決定 with an empty name.
                          Assert.Equal({"シャッフルを実行してください", "新規グループ名を指定してください"}, 表示メッセージ)
                          ' Items a, b and c in two groups are grouped 1, 1, 2, so renaming 1 to 赤
                          ' and 2 to 白 gives 赤, 赤, 白.
                          Assert.Equal({"赤", "赤", "白"}, 結果(f, "グループ"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub 保存は新しいグループ名を1行でGroupDataに追記し空の名前は注意する()
        グループ分けで(Sub(f)
                          シャッフル(f, "a" & vbLf & "b" & vbLf, 2)
                          応答(Of F_グループ名一括変換)("F_グループ名一括変換",
                              Sub(g)
                                  ' With only the first name filled, the save is answered Yes and
                                  ' then gives a warning. After the second name is filled, the
                                  ' save goes through.
                                  g.Panel_中央.Controls("Text_新規_01").Text = "赤"
                                  メッセージ応答(DialogResult.Yes)
                                  メッセージ応答()
                                  ボタン(g, "Bt_保存").PerformClick()
                                  g.Panel_中央.Controls("Text_新規_02").Text = "白"
                                  メッセージ応答(DialogResult.Yes)
                                  メッセージ応答()
                                  ボタン(g, "Bt_保存").PerformClick()
                                  g.Close()
                              End Sub)
                          ボタン(f, "Bt_一括変換").PerformClick()
                          ' Message 0 is the save confirmation, so the empty-name warning is
                          ' message 1.
                          Assert.Equal("グループ名を入力してください", 表示メッセージ(1))
                          ' The saved names are appended as one comma-joined line after the file's
                          ' existing line.
                          Assert.Equal({"青,黄", "赤,白"}, File.ReadAllLines(GroupFile, Text.Encoding.Default))
                      End Sub, グループ:="青,黄" & vbCrLf)
    End Sub

    <Fact>
    Public Sub 開くは保存した行を一覧にし展開で新しい名前に入れ削除で一覧とファイルから消す()
        グループ分けで(Sub(f)
                          シャッフル(f, "a" & vbLf & "b" & vbLf, 2)
                          応答(Of F_グループ名一括変換)("F_グループ名一括変換",
                              Sub(g)
                                  応答(Of F_グループ名履歴)("F_グループ名履歴",
                                      Sub(h)
                                          ' The list shows the first name of each saved line, in
                                          ' file order.
                                          Assert.Equal({"赤", "青"}, h.LV_一覧.Items.Cast(Of ListViewItem).Take(2).Select(Function(i) i.Text))
                                          ' 空の行は展開できず、一覧はそのまま削除に使える
                                          h.LV_一覧.Items(2).Selected = True
                                          メッセージ応答()
                                          ' Item 2 is the empty row, so expanding it only gives
                                          ' the warning.
                                          h.Bt_展開.PerformClick()
                                          Assert.Equal({"展開出来る内容が存在しません"}, 表示メッセージ)
                                          h.LV_一覧.Items(0).Selected = True
                                          メッセージ応答(DialogResult.Yes)
                                          h.Bt_削除.PerformClick()
                                          ' Deleting the 赤 line moves the 青 line to the top of the
                                          ' list.
                                          Assert.Equal("青", h.LV_一覧.Items(0).Text)
                                          h.LV_一覧.Items(0).Selected = True
                                          h.Bt_展開.PerformClick()
                                      End Sub)
                                  ボタン(g, "Bt_開く").PerformClick()
                                  ' The saved line has three names, but only the two new-name
                                  ' boxes that the two groups produce are filled.
                                  Assert.Equal({"青", "黄"}, {g.Panel_中央.Controls("Text_新規_01").Text, g.Panel_中央.Controls("Text_新規_02").Text})
                                  g.Close()
                              End Sub)
                          ボタン(f, "Bt_一括変換").PerformClick()
                          ' 決定せずに閉じたのでグループ名は変わらない
                          Assert.Equal({"1", "2"}, 結果(f, "グループ"))
                          ' After the delete, the file keeps only the 青,黄,緑 line apart from blank
                          ' lines.
                          Assert.Equal({"青,黄,緑"}, File.ReadAllLines(GroupFile, Text.Encoding.Default).Where(Function(s) s <> ""))
                      End Sub, グループ:="赤,白" & vbCrLf & "青,黄,緑" & vbCrLf)
    End Sub

    <Fact>
    Public Sub 開くは保存が無ければ注意する()
        グループ分けで(Sub(f)
                          シャッフル(f, "a" & vbLf & "b" & vbLf, 2)
                          応答(Of F_グループ名一括変換)("F_グループ名一括変換",
                              Sub(g)
                                  メッセージ応答()
                                  ボタン(g, "Bt_開く").PerformClick()
                                  g.Close()
                              End Sub)
                          ボタン(f, "Bt_一括変換").PerformClick()
                          ' With no saved group names, 開く only warns, and the test then closes the
                          ' form itself.
                          Assert.Equal({"読み込み対象が存在しません"}, 表示メッセージ)
                      End Sub)
    End Sub

    <Fact>
    Public Sub 登録値から指定はチェックした名称を一覧に追加しシャッフルできる()
        グループ分けで(Sub(f)
                          f.Text_対象一覧.Text = "a" & vbLf
                          応答(Of F_登録一覧から入力)("F_登録一覧から入力",
                              Sub(g)
                                  ' Row 1 is the second registered line, みかん. Only its check box
                                  ' is ticked, so りんご is not added.
                                  g.DGV_登録済み一覧.Rows(1).Cells(0).Value = True
                                  g.Bt_反映.PerformClick()
                              End Sub)
                          ボタン(f, "Bt_登録値から").PerformClick()
                          ' The checked name is appended after the existing text and ends with
                          ' vbCrLf, while the typed part keeps vbLf.
                          Assert.Equal("a" & vbLf & "みかん" & vbCrLf, f.Text_対象一覧.Text)
                          ボタン(f, "Bt_シャッフル").PerformClick()
                          Assert.Equal({"a", "みかん"}, 結果(f, "シャッフル").OrderBy(Function(s) s))
                      End Sub, 登録:="りんご,赤,,,," & vbCrLf & "みかん,橙,,,," & vbCrLf)
    End Sub

    <Fact>
    Public Sub 一括クリアははいで入力と結果を消す()
        グループ分けで(Sub(f)
                          シャッフル(f, "a" & vbLf & "b" & vbLf & "c" & vbLf, 3)
                          メッセージ応答(DialogResult.Yes)
                          ボタン(f, "Bt_クリア").PerformClick()
                          ' After a Yes answer, the input text, the group count (back to 2) and
                          ' the result rows are all reset.
                          Assert.Equal("", f.Text_対象一覧.Text)
                          Assert.Equal(2, f.NumUD_グループ数.Value)
                          Assert.Empty(結果(f, "グループ"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub テキストで表示は2件から選択に応じた文字列をメモ帳へ送ろうとする()
        グループ分けで(Sub(f)
                          メッセージ応答()
                          ボタン(f, "Bt_テキストで表示").PerformClick()
                          Assert.Equal({"テキスト表示するには2件以上のデータが必要です"}, 表示メッセージ)
                          シャッフル(f, "a" & vbLf & "b" & vbLf, 2)
                          Dim s = 結果(f, "シャッフル")
                          ' Each pair names the option to pick and the text expected in Str2. 両方
                          ' prefixes each row with its group name and a comma.
                          For Each 組 In {("OP_両方", "1," & s(0) & vbLf & "2," & s(1) & vbLf), ("OP_片方", s(0) & vbLf & s(1) & vbLf)}
                              表示選択応答(組.Item1)
                              ' メモ帳は別のプログラムで、Mono では起動できない
                              Assert.ThrowsAny(Of Exception)(Sub() ボタン(f, "Bt_テキストで表示").PerformClick())
                              ' The click fails when Notepad is started, yet Str2 already holds
                              ' the full text built for the chosen option.
                              Assert.Equal(組.Item2, Str2)
                          Next
                      End Sub)
    End Sub

    <Fact>
    Public Sub Excelで表示は選択に応じた行をシートへ渡す()
        グループ分けで(Sub(f)
                          シャッフル(f, "a" & vbLf & "b" & vbLf & "c" & vbLf, 2)
                          Dim s = 結果(f, "シャッフル")
                          表示選択応答("OP_両方")
                          ' Three items in two groups are grouped 1, 1, 2. 両方 writes the group
                          ' name and the shuffled value as the two columns of each row.
                          Assert.Equal($"1,{s(0)}{vbLf}1,{s(1)}{vbLf}2,{s(2)}{vbLf}",
                                       標準出力(Sub() ボタン(f, "Bt_Excelで表示").PerformClick()))
                          表示選択応答("OP_片方")
                          ' 片方 leaves the second column empty, so the stub still prints a trailing
                          ' comma on each row.
                          Assert.Equal($"{s(0)},{vbLf}{s(1)},{vbLf}{s(2)},{vbLf}",
                                       標準出力(Sub() ボタン(f, "Bt_Excelで表示").PerformClick()))
                      End Sub)
    End Sub

    <Fact>
    Public Sub 画像として取得は結果のパネルを画像に保存して開こうとする()
        グループ分けで(Sub(f)
                          シャッフル(f, String.Join(vbLf, "abcde".Select(Function(c) c.ToString())) & vbLf, 2)
                          ' ドッキングを外したパネルの幅（デザイナーの幅）の画像になる
                          画像として取得を確かめる(f, f.Panel_結果, 405)
                      End Sub)
    End Sub

End Class
