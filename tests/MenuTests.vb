''' <summary>
''' Drives the menu form through the helpers in 試験補助, each body running inside 実行 with a fresh data
''' folder on an STA thread. Startup must recreate a deleted data folder, write the files and the
''' five default condition lines, and load registrations. The button test queues a 応答 before each
''' click, because the opened screen is modal. The link test calls the private click handler by
''' reflection and then reads the clipboard after the copy menu item.
''' </summary>
Public Class F_メニュー試験

    <Fact>
    Public Sub 起動でデータフォルダと3つのファイルを作り登録を読み込む()
        実行(Sub()
                 ' データフォルダは無い状態から
                 Directory.Delete(DataPath)
                 メニュー()
                 Assert.True(File.Exists(TourokuFile))
                 Assert.True(File.Exists(GroupFile))
                 Assert.Equal({"False,条件項目1,", "False,条件項目2,", "False,条件項目3,", "False,条件項目4,", "False,条件項目5,"},
                              File.ReadAllLines(JoukenFile, Text.Encoding.Default))
                 Assert.Equal("False,条件項目5,", Condition(4))
             End Sub)
        実行(Sub()
                 メニュー()
                 ' The blank line between the two seeded records does not become an entry, so
                 ' Register ends up with exactly two items.
                 Assert.Equal({"りんご,赤,,,,", "みかん,橙,,,,"}, Register)
             End Sub, 登録:="りんご,赤,,,," & vbCrLf & vbCrLf & "みかん,橙,,,," & vbCrLf)
    End Sub

    <Fact>
    Public Sub 三つのボタンで画面を開き閉じるとメニューに戻る()
        実行(Sub()
                 For Each 組 In {("Bt_入れ替えのみ", "F_順番のみ"), ("Bt_グループ分け", "F_グループ分け"), ("Bt_登録", "F_登録")}
                     Dim m = メニュー()
                     Dim 開いた As Form = Nothing
                     応答(Of Form)(組.Item2,
                         Sub(f)
                             開いた = f
                             ' 開いている間メニューは隠れる
                             Assert.False(m.Visible)
                             f.Close()
                         End Sub)
                     ボタン(m, 組.Item1).PerformClick()
                     Assert.NotNull(開いた)
                     ' PerformClick returns only after the queued answer has closed the opened
                     ' screen, so at this point the menu must be visible again.
                     Assert.True(m.Visible)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub リンクはURLを開き右クリックメニューでURLをコピーする()
        実行(Sub()
                 Dim m = メニュー()
                 ' 右クリックはブラウザを開かない
                 処理呼出(m, "LLab_リンク_LinkClicked", m.LLab_リンク, New LinkLabelLinkClickedEventArgs(m.LLab_リンク.Links(0), MouseButtons.Right))
                 ' 左クリックはブラウザを開こうとする（Mono では開けず例外になる）
                 Dim ex = Assert.Throws(Of Reflection.TargetInvocationException)(
                     Sub() 処理呼出(m, "LLab_リンク_LinkClicked", m.LLab_リンク, New LinkLabelLinkClickedEventArgs(m.LLab_リンク.Links(0), MouseButtons.Left)))
                 Assert.IsType(Of ComponentModel.Win32Exception)(ex.InnerException)
                 m.TSMI_URLをコピー.PerformClick()
                 Assert.Equal("http://author-blog.example/", Clipboard.GetText())
             End Sub)
    End Sub

End Class
