''' <summary>
''' Tests the order-only screen F_順番のみ, opened from the menu's Bt_入れ替えのみ through 順番のみで. Each row is
''' a pair of TextBoxes in Panel_中央 named Text_元_NN and Text_シャッフル_NN with a two-digit row number.
''' NumUD_コントロール数 sits one past the last row, so the helpers read rows 1 to Value-1 and always type
''' into the last, empty row. Bulk input, pick, display choice, save dialogs and message boxes are
''' answered by queuing 応答 or its wrappers before the click that opens them, in the order they will
''' appear.
''' </summary>
Public Class F_順番のみ試験

    Private Shared Function 元(f As F_順番のみ, 行 As Integer) As TextBox
        ' Returns Nothing when no row with that number exists, which the row-shrinking test
        ' asserts directly.
        Return f.Panel_中央.Controls("Text_元_" & Format(行, "00"))
    End Function

    ' 列（"元" か "シャッフル"）の全ての行
    Private Shared Function 列一覧(f As F_順番のみ, 列 As String) As String()
        ' After entering a, b and c there are four rows including the trailing empty one, so the
        ' count is 5 and the range is 1 to 4.
        Return Enumerable.Range(1, f.NumUD_コントロール数.Value - 1).Select(Function(n) f.Panel_中央.Controls("Text_" & 列 & "_" & Format(n, "00")).Text).ToArray()
    End Function

    Private Shared Function 元一覧(f As F_順番のみ) As String()
        Return 列一覧(f, "元")
    End Function

    Private Shared Function シャッフル一覧(f As F_順番のみ) As String()
        Return 列一覧(f, "シャッフル")
    End Function

    ' 最後の空行へ1件ずつ入力する
    Private Shared Sub 入力(f As F_順番のみ, ParamArray 値() As String)
        ' The row index is re-read for every value: filling the last row makes the form append a
        ' new empty row and raise the count, so successive values land in successive rows.
        For Each v In 値
            元(f, f.NumUD_コントロール数.Value - 1).Text = v
        Next
    End Sub

    Private Shared Sub 順番のみで(操作 As Action(Of F_順番のみ), Optional 登録 As String = Nothing)
        実行(Sub() メニューから開く("Bt_入れ替えのみ", 操作), 登録)
    End Sub

    <Fact>
    Public Sub 行入力で行が増え空にすると空行を詰め上下キーで移動する()
        順番のみで(Sub(f)
                      入力(f, "a", "b", "c")
                      Assert.Equal({"a", "b", "c", ""}, 元一覧(f))
                      ' 途中の行を空にしても行は残る
                      元(f, 2).Text = ""
                      Assert.Equal({"a", "", "c", ""}, 元一覧(f))
                      ' 最後の入力行を空にすると、続く空行もまとめて詰め、空行は最後の1行だけ
                      元(f, 3).Text = ""
                      ' Row 2 was already empty, so clearing row 3 removes both and leaves only a
                      ' plus one trailing empty row.
                      Assert.Equal({"a", ""}, 元一覧(f))
                      Assert.Null(元(f, 3))
                      処理呼出(f, "Text_元_KeyDown", 元(f, 1), New KeyEventArgs(Keys.Down))
                      Assert.True(元(f, 2).Focused)
                      ' 最後の行より下は無いので動かない
                      処理呼出(f, "Text_元_KeyDown", 元(f, 2), New KeyEventArgs(Keys.Down))
                      Assert.True(元(f, 2).Focused)
                      処理呼出(f, "Text_元_KeyDown", 元(f, 2), New KeyEventArgs(Keys.Up))
                      Assert.True(元(f, 1).Focused)
                  End Sub)
    End Sub

    <Fact>
    Public Sub スクロールした後に空にしても空行を詰める()
        順番のみで(Sub(f)
                      入力(f, Enumerable.Range(1, 12).Select(Function(n) CStr(n)).ToArray())
                      ' 最後の行までスクロールしてから行を足すと、位置はスクロール後の座標で求まる
                      f.Panel_中央.AutoScrollPosition = New Point(0, 10000)
                      入力(f, "13")
                      ' Row 13 was added after scrolling, so clearing rows 2 to 13 only collapses
                      ' to one row if its position was computed in scrolled coordinates.
                      For n = 2 To 12
                          元(f, n).Text = ""
                      Next
                      元(f, 13).Text = ""
                      Assert.Equal({"1", ""}, 元一覧(f))
                  End Sub)
    End Sub

    <Fact>
    Public Sub 一括指定は行を1行1件で見せ編集した行を反映し空なら注意する()
        順番のみで(Sub(f)
                      入力(f, "a", "b")
                      応答(Of F_一括入力)("F_一括入力",
                          Sub(g)
                              ' Mono の RichTextBox は末尾に改行を付けて返す
                              Assert.Equal("a" & vbLf & "b", g.RT_入力.Text.TrimEnd(vbLf))
                              ' An empty text makes 反映 show the notice answered just below while
                              ' the dialog stays open, so the second 反映 with three lines still
                              ' applies.
                              g.RT_入力.Text = ""
                              メッセージ応答()
                              g.Bt_反映.PerformClick()
                              g.RT_入力.Text = "x" & vbLf & "y" & vbLf & "z"
                              g.Bt_反映.PerformClick()
                          End Sub)
                      ボタン(f, "Bt_一括指定").PerformClick()
                      Assert.Equal({"反映させるデータを登録してください"}, 表示メッセージ)
                      ' The earlier rows a and b are replaced, not appended to.
                      Assert.Equal({"x", "y", "z", ""}, 元一覧(f))
                      ' 途中の空行も1行になる
                      応答(Of F_一括入力)("F_一括入力",
                          Sub(g)
                              g.RT_入力.Text = "x" & vbLf & vbLf & "z"
                              g.Bt_反映.PerformClick()
                          End Sub)
                      ボタン(f, "Bt_一括指定").PerformClick()
                      Assert.Equal({"x", "", "z", ""}, 元一覧(f))
                  End Sub)
    End Sub

    <Fact>
    Public Sub 登録値から指定はチェックした名称を行に追加する()
        順番のみで(Sub(f)
                      入力(f, "a")
                      応答(Of F_登録一覧から入力)("F_登録一覧から入力",
                          Sub(g)
                              ' Cell 0 is the check box; rows 0 and 2 are りんご and ぶどう in the
                              ' seeded file, so みかん is skipped.
                              g.DGV_登録済み一覧.Rows(0).Cells(0).Value = True
                              g.DGV_登録済み一覧.Rows(2).Cells(0).Value = True
                              g.Bt_反映.PerformClick()
                          End Sub)
                      ボタン(f, "Bt_登録値から").PerformClick()
                      Assert.Equal({"a", "りんご", "ぶどう", ""}, 元一覧(f))
                  End Sub, 登録:="りんご,赤,,,," & vbCrLf & "みかん,橙,,,," & vbCrLf & "ぶどう,紫,,,," & vbCrLf)
    End Sub

    <Fact>
    Public Sub シャッフルは並べ替えた順を右の列に入れ2件未満なら注意する()
        順番のみで(Sub(f)
                      入力(f, "a")
                      メッセージ応答()
                      ボタン(f, "Bt_シャッフル").PerformClick()
                      Assert.Equal({"シャッフルを行うには2件以上のデータが必要です"}, 表示メッセージ)
                      ' With one data row there are two shuffle boxes, and a refused shuffle
                      ' leaves both blank.
                      Assert.Equal({"", ""}, シャッフル一覧(f))
                      入力(f, "b", "c")
                      ボタン(f, "Bt_シャッフル").PerformClick()
                      Dim 結果 = シャッフル一覧(f)
                      ' The order is random, so only the set is checked: sorting the first three
                      ' must give a, b, c, while the fourth box matches the empty input row.
                      Assert.Equal({"a", "b", "c"}, 結果.Take(3).OrderBy(Function(s) s))
                      Assert.Equal("", 結果(3))
                  End Sub)
    End Sub

    <Fact>
    Public Sub 一括クリアははいで全ての行を消しいいえで残す()
        順番のみで(Sub(f)
                      入力(f, "a", "b")
                      メッセージ応答(DialogResult.No)
                      ボタン(f, "Bt_クリア").PerformClick()
                      ' Answering No keeps both rows and the trailing empty row.
                      Assert.Equal({"a", "b", ""}, 元一覧(f))
                      メッセージ応答(DialogResult.Yes)
                      ボタン(f, "Bt_クリア").PerformClick()
                      ' After Yes only the single empty input row remains.
                      Assert.Equal({""}, 元一覧(f))
                  End Sub)
    End Sub

    <Fact>
    Public Sub テキストで表示は選択に応じた文字列をメモ帳へ送ろうとする()
        順番のみで(Sub(f)
                      入力(f, "a")
                      メッセージ応答()
                      ボタン(f, "Bt_テキストで表示").PerformClick()
                      Assert.Equal({"テキスト表示するには2件以上のデータが必要です"}, 表示メッセージ)
                      入力(f, "b")
                      ボタン(f, "Bt_シャッフル").PerformClick()
                      Dim s = シャッフル一覧(f)
                      ' Each pair is a display choice and the expected text: 両方 writes
                      ' original,shuffled per line, 片方 only the shuffled value, and every line
                      ' ends in vbLf.
                      For Each 組 In {("OP_両方", "a," & s(0) & vbLf & "b," & s(1) & vbLf), ("OP_片方", s(0) & vbLf & s(1) & vbLf)}
                          ' Str2 is reset each round so the comparison sees only the text built by
                          ' this click; the click itself throws because the editor cannot be
                          ' started, yet the text must already be built.
                          Str2 = ""
                          表示選択応答(組.Item1)
                          ' メモ帳は別のプログラムで、Mono では起動できない
                          Assert.ThrowsAny(Of Exception)(Sub() ボタン(f, "Bt_テキストで表示").PerformClick())
                          Assert.Equal(組.Item2, Str2)
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub Excelで表示は入力した件数の行を選択に応じてシートへ渡す()
        順番のみで(Sub(f)
                      入力(f, "a", "b", "c")
                      ボタン(f, "Bt_シャッフル").PerformClick()
                      Dim s = シャッフル一覧(f)
                      表示選択応答("OP_両方")
                      ' Captured standard output has one comma-joined line per entered row; with
                      ' 片方 each line still ends in a comma, leaving the second cell empty.
                      Assert.Equal($"a,{s(0)}{vbLf}b,{s(1)}{vbLf}c,{s(2)}{vbLf}",
                                   標準出力(Sub() ボタン(f, "Bt_Excelで表示").PerformClick()))
                      表示選択応答("OP_片方")
                      Assert.Equal($"{s(0)},{vbLf}{s(1)},{vbLf}{s(2)},{vbLf}",
                                   標準出力(Sub() ボタン(f, "Bt_Excelで表示").PerformClick()))
                  End Sub)
    End Sub

    <Fact>
    Public Sub 表示選択はグループ分けで開いた後も順番のみの選択肢を見せる()
        ' Captions are collected across both screens, so the expected order is the group screen's
        ' caption first, then the order-only one.
        Dim 見出し As New List(Of String)
        Dim 表示選択を開く As Action(Of Form) =
            Sub(f)
                応答(Of F_表示選択)("F_表示選択",
                    Sub(g)
                        見出し.Add(g.OP_両方.Text)
                        ' Closing without 決定 so that only the caption is observed.
                        g.Close()
                    End Sub)
                ボタン(f, "Bt_Excelで表示").PerformClick()
            End Sub
        実行(Sub()
                 メニューから開く(Of F_グループ分け)("Bt_グループ分け", 表示選択を開く)
                 メニューから開く(Of F_順番のみ)("Bt_入れ替えのみ", 表示選択を開く)
             End Sub)
        Assert.Equal({"グループ名と対象", "元データとシャッフル後"}, 見出し)
    End Sub

    <Fact>
    Public Sub 画像として取得はパネルの全ての行を画像に保存して開こうとし取消では何もしない()
        順番のみで(Sub(f)
                      入力(f, "a", "b", "c", "d")
                      ' ドッキングを外したパネルの幅（デザイナーの幅）の画像になる
                      Dim ファイル = 画像として取得を確かめる(f, f.Panel_中央, 464)
                      ' 取消では前の画像に保存し直さない
                      File.Delete(ファイル)
                      保存応答(Nothing)
                      ボタン(f, "Bt_キャプチャ").PerformClick()
                      ' Cancelling the save dialog must not save again to the previous file, so
                      ' the deleted file stays absent.
                      Assert.False(File.Exists(ファイル))
                  End Sub)
    End Sub

End Class
