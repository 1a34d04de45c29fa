''' <summary>
''' Tests the pick-from-registrations dialog F_登録一覧から入力, opened from the order-only screen's
''' Bt_登録値から. 登録一覧で seeds three fruits with the 色と数 settings (a colour text item and an integer
''' item), runs 先に first, then the operation inside the dialog, closes the dialog if it is still
''' open, and finally runs 後で on the order-only screen. Filtering is checked through the form's
''' controls, and the text and numeric judge functions are called directly on a new instance for
''' every operator.
''' </summary>
Public Class F_登録一覧から入力試験

    ''' <summary>
    ''' Each record is name, colour, number and three empty items; いちご is the only name containing ご
    ''' that is red with a number of at least 5.
    ''' </summary>
    Private Const 果物 As String = "りんご,赤,3,,," & vbCrLf & "いちご,赤,8,,," & vbCrLf & "みかん,橙,5,,," & vbCrLf

    Private Shared Function 名称一覧(g As F_登録一覧から入力) As String()
        ' Cell 0 holds the check box and cell 1 the name.
        Return g.DGV_登録済み一覧.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    ' 順番のみの画面から開いて操作する
    Private Shared Sub 登録一覧で(操作 As Action(Of F_登録一覧から入力), Optional 後で As Action(Of F_順番のみ) = Nothing,
                                Optional 登録 As String = 果物, Optional 先に As Action = Nothing)
        実行(Sub()
                 先に?.Invoke()
                 メニューから開く(Of F_順番のみ)("Bt_入れ替えのみ",
                 Sub(f)
                     応答(Of F_登録一覧から入力)("F_登録一覧から入力",
                         Sub(g)
                             操作(g)
                             ' The operation may already have closed the dialog, for example
                             ' through 反映, so it is closed here only while still visible.
                             If g.Visible Then g.Close()
                         End Sub)
                     ボタン(f, "Bt_登録値から").PerformClick()
                     後で?.Invoke(f)
                 End Sub)
             End Sub, 登録, 色と数)
    End Sub

    <Fact>
    Public Sub 指定条件で抜出は名称と条件項目の条件を満たす行だけにし抜出をクリアで全て戻す()
        登録一覧で(Sub(g)
                      g.OP_AND.Checked = True
                      g.Combo_条件名称.Text = "を含む"
                      g.Text_名称.Text = "ご"
                      g.Combo_条件項目1.Text = "に一致する"
                      g.Text_条件項目1.Text = "赤"
                      g.Combo_条件項目2.Text = "以上"
                      g.NumUD_条件項目2.Value = 5
                      g.Bt_抜き出し.PerformClick()
                      ' AND of contains ご, colour equals 赤 and number ≥ 5: りんご fails on 3 and みかん
                      ' on its colour, leaving いちご.
                      Assert.Equal({"いちご"}, 名称一覧(g))
                      g.Bt_クリア.PerformClick()
                      Assert.Equal({"りんご", "いちご", "みかん"}, 名称一覧(g))
                      ' クリア also resets the condition combos to no selection.
                      Assert.Equal(-1, g.Combo_条件項目1.SelectedIndex)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ANDとORは条件が無ければ全てと無しで2つの条件ではどちらかと両方()
        登録一覧で(Sub(g)
                      g.OP_AND.Checked = True
                      g.Bt_抜き出し.PerformClick()
                      ' With no conditions set, AND keeps every row.
                      Assert.Equal({"りんご", "いちご", "みかん"}, 名称一覧(g))
                      g.OP_OR.Checked = True
                      g.Bt_抜き出し.PerformClick()
                      ' With no conditions set, OR keeps none.
                      Assert.Empty(名称一覧(g))
                      g.Bt_クリア.PerformClick()
                      g.Combo_条件項目1.Text = "に一致する"
                      g.Text_条件項目1.Text = "赤"
                      g.Combo_条件項目2.Text = "未満"
                      g.NumUD_条件項目2.Value = 6
                      g.Bt_抜き出し.PerformClick()
                      ' 赤 OR < 6: りんご and いちご match on colour and みかん on 5 < 6, so all three are
                      ' kept.
                      Assert.Equal({"りんご", "いちご", "みかん"}, 名称一覧(g))
                      g.OP_AND.Checked = True
                      g.Bt_抜き出し.PerformClick()
                      ' 赤 AND < 6 leaves only りんご, since いちご has 8.
                      Assert.Equal({"りんご"}, 名称一覧(g))
                  End Sub)
    End Sub

    <Fact>
    Public Sub 登録の削除の後も条件項目で抜出でき数値が空欄の登録は数値の条件を満たさない()
        登録一覧で(Sub(g)
                      g.Combo_条件項目2.Text = "以上"
                      g.NumUD_条件項目2.Value = 0
                      g.Bt_抜き出し.PerformClick()
                      ' 先に deleted row 2 (みかん) through the registration screen; いちご has an empty
                      ' number, which fails even ≥ 0, so only りんご passes.
                      Assert.Equal({"りんご"}, 名称一覧(g))
                  End Sub,
                  登録:="りんご,赤,3,,," & vbCrLf & "いちご,赤,,,," & vbCrLf & "みかん,橙,5,,," & vbCrLf,
                  先に:=Sub() メニューから開く(Of F_登録)("Bt_登録",
                             Sub(f)
                                 ' Row 2 of the seeded file is みかん; the deletion writes
                                 ' Registration.txt, which the dialog then loads.
                                 f.DGV_登録済み一覧.Rows(2).Selected = True
                                 メッセージ応答(DialogResult.Yes)
                                 ボタン(f, "Bt_削除").PerformClick()
                             End Sub))
    End Sub

    <Fact>
    Public Sub 全選択全解除で全ての行を切り替え反映はチェックした名称を返し無ければ注意する()
        登録一覧で(Sub(g)
                      g.Check_全選択_全解除.Checked = True
                      ' Checking 全選択_全解除 sets the check box of every row.
                      Assert.All(g.DGV_登録済み一覧.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.True(CBool(r.Cells(0).Value)))
                      g.Check_全選択_全解除.Checked = False
                      Assert.All(g.DGV_登録済み一覧.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.False(CBool(r.Cells(0).Value)))
                      メッセージ応答()
                      g.Bt_反映.PerformClick()
                      ' 反映 with nothing checked shows this notice and leaves the dialog open, so
                      ' checking all and pressing 反映 again returns the three names to the screen.
                      Assert.Equal({"抜き出し対象を選択してください"}, 表示メッセージ)
                      g.Check_全選択_全解除.Checked = True
                      g.Bt_反映.PerformClick()
                  End Sub,
                  Sub(f) Assert.Equal({"りんご", "いちご", "みかん", ""}, Enumerable.Range(1, 4).Select(Function(n) f.Panel_中央.Controls("Text_元_" & Format(n, "00")).Text)))
    End Sub

    <Fact>
    Public Sub 文字の条件は各演算子で判定する()
        実行(Sub()
                 Dim g As New F_登録一覧から入力
                 For Each 組 In {("に一致する", "あいう", True), ("に一致する", "あい", False),
                                ("を含む", "い", True), ("を含む", "え", False),
                                ("から始まる", "あ", True), ("から始まる", "い", False),
                                ("で終わる", "う", True), ("で終わる", "い", False),
                                ("に一致しない", "あい", True), ("に一致しない", "あいう", False),
                                ("を含まない", "え", True), ("を含まない", "い", False),
                                ("から始まらない", "い", True), ("から始まらない", "あ", False),
                                ("で終わらない", "い", True), ("で終わらない", "う", False)}
                     ' The subject is always あいう; the assertion message names the operator and
                     ' pattern so a failing case can be identified.
                     Assert.True(組.Item3 = g.TextConditionJudge("あいう", 組.Item2, 組.Item1), 組.Item1 & " " & 組.Item2)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub 数値の条件は各演算子で判定する()
        実行(Sub()
                 Dim g As New F_登録一覧から入力
                 For Each 組 In {("より上", 6.0, True), ("より上", 5.0, False),
                                ("以上", 5.0, True), ("以上", 4.0, False),
                                ("に一致する", 5.0, True), ("に一致する", 4.0, False),
                                ("に一致しない", 4.0, True), ("に一致しない", 5.0, False),
                                ("以下", 5.0, True), ("以下", 6.0, False),
                                ("未満", 4.0, True), ("未満", 5.0, False)}
                     ' The first argument is compared against the threshold 5: より上 is true for 6
                     ' and false for 5, 以上 true for 5 and false for 4.
                     Assert.True(組.Item3 = g.NumericConditionJudge(組.Item2, 5, 組.Item1), 組.Item1 & " " & 組.Item2)
                 Next
             End Sub)
    End Sub

End Class
