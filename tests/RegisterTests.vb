''' <summary>
''' Tests the registration screen F_登録, opened from the menu's Bt_登録 with two seeded records and the
''' 色と数 condition settings. Grid rows and the non-blank lines of Registration.txt are both compared
''' as comma-joined strings, so each add, edit and delete must reach both. Row selection goes
''' through 行クリック, which selects the row and then calls the private CellMouseClick handler that
''' loads the row into the input fields. The last test drives the condition-settings dialog and
''' checks the saved Conditions.txt and the screen's relaid labels, inputs and data.
''' </summary>
Public Class F_登録試験

    Private Shared Function 行一覧(f As F_登録) As String()
        ' Cells are joined with commas, so a row reads like its file line, such as りんご,赤,3,,,.
        Return f.DGV_登録済み一覧.Rows.Cast(Of DataGridViewRow).Select(
            Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray()
    End Function

    Private Shared Function ファイル行() As String()
        ' Blank lines are dropped so a trailing or separating newline is not counted as a record.
        Return File.ReadAllLines(TourokuFile, Text.Encoding.Default).Where(Function(s) s <> "").ToArray()
    End Function

    ' 一覧の行をクリックする
    Private Shared Sub 行クリック(f As F_登録, 行 As Integer)
        ' Selection alone does not load the fields; the handler call below does.
        f.DGV_登録済み一覧.Rows(行).Selected = True
        処理呼出(f, "DGV_登録済み一覧_CellMouseClick", f.DGV_登録済み一覧,
                 New DataGridViewCellMouseEventArgs(0, 行, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    Private Shared Sub 登録で(操作 As Action(Of F_登録), Optional 登録 As String = "りんご,赤,3,,," & vbCrLf & "みかん,橙,5,,," & vbCrLf)
        実行(Sub() メニューから開く("Bt_登録", 操作), 登録, 色と数)
    End Sub

    <Fact>
    Public Sub 登録は名称と表示中の条件を一覧とファイルに加え空の名称と重複は注意する()
        登録で(Sub(f)
                  メッセージ応答()
                  ボタン(f, "Bt_登録").PerformClick()
                  f.Text_名称.Text = "ぶどう"
                  f.Text_条件項目1.Text = "紫"
                  f.NumUD_条件項目2.Value = 7
                  ボタン(f, "Bt_登録").PerformClick()
                  ' The new record is appended as the third row: name, colour, number and three
                  ' empty items.
                  Assert.Equal("ぶどう,紫,7,,,", 行一覧(f)(2))
                  Assert.Equal({"りんご,赤,3,,,", "みかん,橙,5,,,", "ぶどう,紫,7,,,"}, ファイル行())
                  ' The name field is cleared after a successful add.
                  Assert.Equal("", f.Text_名称.Text)
                  f.Text_名称.Text = "みかん"
                  f.Text_条件項目1.Text = "橙"
                  f.NumUD_条件項目2.Value = 5
                  メッセージ応答()
                  ボタン(f, "Bt_登録").PerformClick()
                  ' The first notice comes from the empty-name attempt, the second from repeating
                  ' みかん,橙,5.
                  Assert.Equal({"名称は必須です", "同内容のデータが登録済みです"}, 表示メッセージ)
                  ' The refused duplicate leaves the row count at three.
                  Assert.Equal(3, 行一覧(f).Length)
              End Sub)
    End Sub

    <Fact>
    Public Sub 行のクリックで読み込み編集で書き換え自分自身は重複としない()
        登録で(Sub(f)
                  メッセージ応答()
                  ボタン(f, "Bt_編集").PerformClick()
                  行クリック(f, 1)
                  ' Clicking row 1 loads its name, colour and number into the inputs.
                  Assert.Equal({"みかん", "橙", "5"}, {f.Text_名称.Text, f.Text_条件項目1.Text, CStr(f.NumUD_条件項目2.Value)})
                  ' 他の行と同じ内容にはできない
                  f.Text_名称.Text = "りんご"
                  f.Text_条件項目1.Text = "赤"
                  f.NumUD_条件項目2.Value = 3
                  メッセージ応答()
                  ボタン(f, "Bt_編集").PerformClick()
                  ' 自分自身と同じ内容は重複ではない
                  行クリック(f, 1)
                  メッセージ応答(DialogResult.Yes)
                  ボタン(f, "Bt_編集").PerformClick()
                  行クリック(f, 1)
                  f.NumUD_条件項目2.Value = 6
                  メッセージ応答(DialogResult.Yes)
                  ボタン(f, "Bt_編集").PerformClick()
                  ' Editing with no selection asks for a target; matching row 0 is refused as a
                  ' duplicate before any confirmation; the reloaded row 1 unchanged is accepted
                  ' after confirming, and so is changing its number to 6.
                  Assert.Equal({"対象を選択してください", "同内容のデータが登録済みです", "編集を実行します。よろしいですか？", "編集を実行します。よろしいですか？"}, 表示メッセージ)
                  ' Only the number of row 1 changed, and the file matches the grid.
                  Assert.Equal({"りんご,赤,3,,,", "みかん,橙,6,,,"}, 行一覧(f))
                  Assert.Equal({"りんご,赤,3,,,", "みかん,橙,6,,,"}, ファイル行())
              End Sub)
    End Sub

    <Fact>
    Public Sub 削除ははいで選択した行を一覧とファイルから消す()
        登録で(Sub(f)
                  行クリック(f, 0)
                  メッセージ応答(DialogResult.Yes)
                  ボタン(f, "Bt_削除").PerformClick()
                  ' Row 0 (りんご) is gone from both grid and file.
                  Assert.Equal({"みかん,橙,5,,,"}, 行一覧(f))
                  Assert.Equal({"みかん,橙,5,,,"}, ファイル行())
              End Sub)
    End Sub

    <Fact>
    Public Sub 表示をクリアは入力欄と選択を空にする()
        登録で(Sub(f)
                  行クリック(f, 0)
                  ボタン(f, "Bt_クリア").PerformClick()
                  ' The number box returns to 0 and the selection is emptied.
                  Assert.Equal({"", "", "0"}, {f.Text_名称.Text, f.Text_条件項目1.Text, CStr(f.NumUD_条件項目2.Value)})
                  Assert.Empty(f.DGV_登録済み一覧.SelectedRows)
              End Sub)
    End Sub

    <Fact>
    Public Sub 条件項目の設定は保存し見出しと入力欄を合わせ数値にした項目の数値以外を消す()
        登録で(Sub(f)
                  応答(Of F_条件項目設定)("F_条件項目設定",
                      Sub(g)
                          ' Enabling item 2 with an empty name is refused with the first notice.
                          g.Check_条件項目2.Checked = True
                          g.Text_名称2.Text = ""
                          メッセージ応答()
                          g.Bt_編集.PerformClick()
                          g.Text_名称2.Text = "量"
                          ' A name with no data type is refused with the second notice.
                          g.Combo_データタイプ2.SelectedIndex = -1
                          メッセージ応答()
                          g.Bt_編集.PerformClick()
                          ' Index 3 is saved as 数値（小数点込み）, per the file check below.
                          g.Combo_データタイプ2.SelectedIndex = 3
                          ' テキストから数値への変更は注意する
                          メッセージ応答()
                          ' Index 2 turns item 1 from text into 数値（整数のみ）, which raises the warning
                          ' answered just above.
                          g.Combo_データタイプ1.SelectedIndex = 2
                          ' 5項目まで設定できる
                          g.Check_条件項目3.Checked = True
                          g.Check_条件項目4.Checked = True
                          g.Check_条件項目5.Checked = True
                          ' Items can be enabled in sequence up to item 5.
                          Assert.True(g.Panel_項目5.Enabled)
                          g.Check_条件項目3.Checked = False
                          ' Unchecking item 3 also unchecks the later items.
                          Assert.False(g.Check_条件項目5.Checked)
                          g.Bt_編集.PerformClick()
                      End Sub)
                  ボタン(f, "Bt_条件項目設定").PerformClick()
                  Assert.Equal({"条件項目名を設定してください", "データタイプを設定してください"}, 表示メッセージ.Take(2))
                  Assert.StartsWith("テキストタイプから数値タイプに変更した場合", 表示メッセージ(2))
                  ' Item 1 keeps its name 色 but is now integer, and item 2 is renamed 量 with the
                  ' decimal type.
                  Assert.Equal({"True,色,数値（整数のみ）", "True,量,数値（小数点込み）", "False,条件項目3,", "False,条件項目4,", "False,条件項目5,"},
                               File.ReadAllLines(JoukenFile, Text.Encoding.Default))
                  ' The rename reaches both the label and the grid column header.
                  Assert.Equal({"量", "量"}, {f.Lab_条件項目2.Text, f.DGV_登録済み一覧.Columns(2).HeaderText})
                  Assert.True(f.NumUD_条件項目1.Visible)
                  ' 表示しない項目は見出しも出さない
                  Assert.False(f.Lab_条件項目3.Visible)
                  ' Item 1 now uses its number box instead of its text box.
                  Assert.False(f.Text_条件項目1.Visible)
                  ' The decimal type gives the item 2 box one decimal place.
                  Assert.Equal(1, f.NumUD_条件項目2.DecimalPlaces)
                  ' Item 1 became numeric, so the non-numeric 赤 is blanked while ばなな's 12 stays.
                  Assert.Equal({"りんご,,3,,,", "ばなな,12,5,,,"}, 行一覧(f))
                  Assert.Equal({"りんご,,3,,,", "ばなな,12,5,,,"}, ファイル行())
              End Sub, "りんご,赤,3,,," & vbCrLf & "ばなな,12,5,,," & vbCrLf)
    End Sub

End Class
