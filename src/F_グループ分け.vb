''' <summary>
''' Splits a list of names, typed one per line, into a chosen number of groups at random and shows
''' the result as rows of text boxes that can be relabelled and exported as text, an Excel sheet or
''' an image. The shuffle handler fills Panel_結果 with pairs of boxes named Text_グループ_NN and
''' Text_シャッフル_NN. The rename, text, Excel and arrow-key handlers find rows again by rebuilding
''' those names, and they count rows as (Controls.Count - 1) / 2: one fixed control plus two boxes
''' per row. Data passes to and from the modal dialogs through shared variables: TempBox and
''' TempBox2 hold lists, Str1 holds the chosen output style, and EndFG is read after each dialog
''' closes to decide whether to apply its result. Counters and positions such as I, J, N, PosX and
''' PosY are shared by the handlers, so each handler sets them before use.
''' </summary>
Public Class F_グループ分け
    ''' <summary>
    ''' Starts the form with no result rows, an empty name list and a group count of 2.
    ''' </summary>
    Private Sub F_グループ分け_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '==============================================================
        ' 動作内容  : フォームロード時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   クリア
        '===============================================================================
        Call ClearCtrl()

    End Sub

    Private Sub Bt_シャッフル_Click(sender As Object, e As EventArgs) Handles Bt_シャッフル.Click
        '==============================================================
        ' 動作内容  : シャッフルボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   エラーチェック
        '===============================================================================
        FLG = False
        ' An empty list is rejected before Lines is read, so the trimming below always has at
        ' least one element to look at.
        If Text_対象一覧.Text = "" Then
            FLG = True
        End If
        If FLG = False Then
            TempBox = Text_対象一覧.Lines
            ' 最終行が改行のみの場合、末を削る
            If TempBox(UBound(TempBox)) = "" Then
                ' Only one trailing blank is removed, for example "A\r\nB\r\n" gives {"A","B",""}
                ' and then {"A","B"}; blank lines elsewhere stay as members.
                ReDim Preserve TempBox(UBound(TempBox) - 1)
            End If
            ' The count is taken after trimming, so a single name followed by a line break still
            ' gets the two-item message.
            If TempBox.Length() < 2 Then
                FLG = True
            End If
        End If
        If FLG = True Then
            MsgBox("シャッフルを行うには2件以上のデータが必要です", MsgBoxStyle.Exclamation, "【注意】")
            Text_対象一覧.Select()
            ' The shared flag is reset before leaving so the next check starts from False.
            FLG = False
            Exit Sub
        End If

        '===============================================================================
        '   情報のセット
        '===============================================================================
        I = UBound(TempBox)
        ReDim TempBox2(I)
        ' Group numbers are dealt round-robin from 1 to the group count, one per name, and then
        ' sorted. For example, 5 names in 2 groups give 1,2,1,2,1 and then 1,1,1,2,2, so group
        ' sizes differ by at most one and the lower numbers take the extras.
        J = 1
        ' 所属グループ
        For N = 0 To I
            TempBox2(N) = J
            J += 1
            If J > NumUD_グループ数.Value Then
                J = 1
            End If
        Next
        ' シャッフル
        Array.Sort(TempBox2)
        ' Removes the previous rows and resets PosX and PosY to the first-row position, so it must
        ' run before the loop that places the new boxes.
        Call ClearPanelCtrl()
        ' 対象シャッフル
        TempBox = (From no In TempBox
                  Order By System.Guid.NewGuid
                  Select no).ToArray

        ' The names were put in random order by sorting on a fresh GUID for each one. Pairing that
        ' order with the sorted group numbers assigns names to groups at random, while the group
        ' numbers stay in order down the rows.
        For N = 0 To UBound(TempBox)
            Text1 = New TextBox
            With Text1
                ' Numbering starts at 1 with two digits; other handlers rebuild these names with
                ' Format(N, "00") to reach a row. The left box holds the editable group label.
                .Name = "Text_グループ_" & Format(N + 1, "00")
                .Bounds = New Rectangle(PosX, PosY, 172, 29)
                .ImeMode = ImeMode.Hiragana
                ' The up/down handler is attached only to group boxes, so arrow keys move between
                ' group labels.
                AddHandler Text1.Enter, AddressOf Text_Enter
                AddHandler Text1.KeyDown, AddressOf Text_KeyDown
            End With
            Text2 = New TextBox
            With Text2
                .Name = "Text_シャッフル_" & Format(N + 1, "00")
                .Bounds = New Rectangle(PosX + 180, PosY, 172, 29)
                ' The name box is read-only and skipped by Tab, so keyboard movement goes through
                ' the group labels.
                .ReadOnly = True
                .BackColor = Color.FromArgb(255, 255, 255)
                .TabStop = False
                AddHandler Text2.Enter, AddressOf Text_Enter
            End With
            Panel_結果.Controls.Add(Text1)
            Panel_結果.Controls.Add(Text2)

            ' TempBox2 holds numbers, so each label starts as its group number in text form until
            ' it is renamed.
            Text1.Text = TempBox2(N)
            Text2.Text = TempBox(N)
            ' Rows of odd-numbered groups get a pale yellow fill so that neighbouring groups stand
            ' apart.
            If TempBox2(N) Mod 2 = 1 Then
                Text1.BackColor = Color.FromArgb(255, 255, 200)
                Text2.BackColor = Color.FromArgb(255, 255, 200)
            End If

            ' Boxes are 29 pixels high and each row starts 35 pixels below the last, which leaves
            ' a 6-pixel gap.
            PosY += 35
        Next

    End Sub

    ''' <summary>
    ''' Collects the distinct group labels, opens F_グループ名一括変換 with them in TempBox and TempBox2, and
    ''' on EndFG writes the matching entry into every row.
    ''' </summary>
    Private Sub Bt_一括変換_Click(sender As Object, e As EventArgs) Handles Bt_一括変換.Click
        '==============================================================
        ' 動作内容  : グループ名一括変換ボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   エラーチェック
        '===============================================================================
        If Panel_結果.Controls.Count = 1 Then
            ' A count of one means only the fixed bottom control is present, so no shuffle has
            ' produced rows yet.
            MsgBox("シャッフルを実行してください", MsgBoxStyle.Exclamation, "【注意】")
            Text_対象一覧.Select()
            Exit Sub
        End If

        '===============================================================================
        '   前処理
        '===============================================================================
        I = (Panel_結果.Controls.Count - 1) / 2
        ' TempBox starts with one empty slot. Each new label fills slot J and the array grows by
        ' one, so it ends with one unused slot that is trimmed below. Example: labels 1,1,2,2 give
        ' {"1","2",""} and then {"1","2"}.
        ReDim TempBox(0)
        J = 0
        For N = 1 To I
            Text1 = Panel_結果.Controls.Item("Text_グループ_" & Format(N, "00"))
            ' IndexOf skips labels already collected, so each label appears once, in the order it
            ' is first seen.
            K = Array.IndexOf(TempBox, Text1.Text)
            If K = -1 Then
                TempBox(J) = Text1.Text
                J = J + 1
                ReDim Preserve TempBox(J)
            End If
        Next
        J = J - 1
        ReDim Preserve TempBox(J)
        ' TempBox2 is sized to match TempBox index for index: slot K pairs with the label at slot
        ' K.
        ReDim TempBox2(J)

        '===============================================================================
        '   一括変換
        '===============================================================================
        F_グループ名一括変換.ShowDialog()

        '===============================================================================
        '   戻り値セット
        '===============================================================================
        If EndFG = True Then
            ' Each row's current label is looked up in TempBox and replaced by the TempBox2 entry
            ' at the same index, so all rows that share a label receive the same new text.
            I = (Panel_結果.Controls.Count - 1) / 2
            For N = 1 To I
                Text1 = Panel_結果.Controls.Item("Text_グループ_" & Format(N, "00"))
                K = Array.IndexOf(TempBox, Text1.Text)
                Text1.Text = TempBox2(K)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Appends the entries left in TempBox by F_登録一覧から入力 to the name list, one per line, when EndFG
    ''' is set after the dialog closes.
    ''' </summary>
    Private Sub Bt_登録値から_Click(sender As Object, e As EventArgs) Handles Bt_登録値から.Click
        '==============================================================
        ' 動作内容  : 登録値から指定ボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   登録値から指定
        '===============================================================================
        F_登録一覧から入力.ShowDialog()

        '===============================================================================
        '   戻り値セット
        '===============================================================================
        If EndFG = True Then
            ' 最終行に改行が無ければ、追加する名称とつながらないよう改行を付ける
            If Text_対象一覧.Text <> "" And Not Text_対象一覧.Text.EndsWith(vbLf) Then Text_対象一覧.Text &= vbCrLf
            For N = 0 To UBound(TempBox)
                ' Every entry ends with a line break, so the list ends with an empty last line,
                ' which the shuffle trims.
                Text_対象一覧.Text &= TempBox(N) & vbCrLf
            Next
            Text_対象一覧.Select()
        End If

    End Sub

    Private Sub Bt_クリア_Click(sender As Object, e As EventArgs) Handles Bt_クリア.Click
        '==============================================================
        ' 動作内容  : クリアボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   クリア
        '===============================================================================
        Str1 = MsgBox("現在の内容を全てクリアします。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "【確認】")
        ' Any answer other than No clears the form; only an explicit No keeps the current content.
        If Str1 <> vbNo Then
            Call ClearCtrl()
        End If

    End Sub

    Private Sub Bt_テキストで表示_Click(sender As Object, e As EventArgs) Handles Bt_テキストで表示.Click
        '==============================================================
        ' 動作内容  : Textで参照ボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   エラーチェック
        '===============================================================================
        I = Panel_結果.Controls.Count

        ' With one fixed control plus two boxes per row, fewer than 5 controls means fewer than
        ' two rows.
        If I < 5 Then
            MsgBox("テキスト表示するには2件以上のデータが必要です", MsgBoxStyle.Exclamation, "【注意】")
            Text_対象一覧.Select()
            Exit Sub
        End If

        '===============================================================================
        '   前処理
        '===============================================================================
        Str2 = "グループ"
        ' Str2 is set before the dialog opens and is reused below as the output buffer. Afterwards
        ' Str1 is compared with "両方" and "片方"; any other value produces empty text.
        F_表示選択.ShowDialog()

        '===============================================================================
        '   テキスト出力
        '===============================================================================
        If EndFG = True Then
            I = Panel_結果.Controls.Count - 1
            I = I / 2
            Str2 = ""
            For N = 1 To I
                Text1 = Panel_結果.Controls.Item("Text_グループ_" & Format(N, "00"))
                Text2 = Panel_結果.Controls.Item("Text_シャッフル_" & Format(N, "00"))
                ' "両方" writes "group,name" on each line and "片方" writes the name only; each line
                ' ends with vbLf.
                If Str1 = "両方" Then
                    Str2 &= Text1.Text & "," & Text2.Text & vbLf
                End If
                If Str1 = "片方" Then
                    Str2 &= Text2.Text & vbLf
                End If
            Next
            ' Shell returns Notepad's process ID. The same ID is used to wait until Notepad
            ' accepts input and to bring it to the front before typing.
            I = Shell("notepad.exe", AppWinStyle.NormalFocus)
            ' Notepad is activated by its process once its window is ready, whatever its title.
            Call System.Diagnostics.Process.GetProcessById(I).WaitForInputIdle()
            Call AppActivate(I)
            ' SendKeys treats + ^ % ~ ( ) { } [ ] as commands, so each one is wrapped in braces to
            ' be typed as itself; for example "A+B" becomes "A{+}B".
            Call SendKeys.Send(System.Text.RegularExpressions.Regex.Replace(Str2, "[+^%~(){}\[\]]", "{$0}"))
        End If

    End Sub

    Private Sub Bt_Excelで表示_Click(sender As Object, e As EventArgs) Handles Bt_Excelで表示.Click
        '==============================================================
        ' 動作内容  : Excelで表示ボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   チェック
        '===============================================================================
        'Microsoft.Office.Interop.Excelがインストールされているか?
        On Error Resume Next
        ' Under On Error Resume Next, a failure to create Excel leaves Err.Number nonzero instead
        ' of throwing. Resume Next stays in effect for the rest of the handler after these checks.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        If Err.Number = 0 Then
            'Excelのファイルパスが取得できているか？
            If Dir(xlApp.Path & "\EXCEL.EXE") <> "" Then
                ExcelPath = xlApp.Path & "\EXCEL.EXE"
            Else
                MsgBox("Excelが存在しません", MsgBoxStyle.Exclamation, "【注意】")
                ' Error trapping is restored before each early exit.
                On Error GoTo 0
                Exit Sub
            End If
        Else
            MsgBox("パスの取得に失敗しました", MsgBoxStyle.Information, "【報告】")
            On Error GoTo 0
            Exit Sub
        End If
        '確認のために起動したExcelは終了して解放する
        xlApp.Quit()
        ' The instance started for the check is closed and its COM reference released before the
        ' dialog opens. A separate instance is obtained later for output.
        Call Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)

        '===============================================================================
        '   指定出力
        '===============================================================================
        Str2 = "グループ"
        F_表示選択.ShowDialog()

        ' Leaves before any data is built if the dialog did not set EndFG.
        If EndFG = False Then
            Exit Sub
        End If

        '===============================================================================
        '   出力データ作成
        '===============================================================================
        I = (Panel_結果.Controls.Count - 1) / 2
        ' The array has one row per result row and two columns; with "片方" the name goes in column
        ' A and column B is left empty.
        ReDim ExcelData(0 To I - 1, 0 To 1)
        For N = 1 To I
            Text1 = Panel_結果.Controls.Item("Text_グループ_" & Format(N, "00"))
            Text2 = Panel_結果.Controls.Item("Text_シャッフル_" & Format(N, "00"))
            If Str1 = "両方" Then
                ExcelData(N - 1, 0) = Text1.Text
                ExcelData(N - 1, 1) = Text2.Text
            End If
            If Str1 = "片方" Then
                ExcelData(N - 1, 0) = Text2.Text
                ExcelData(N - 1, 1) = ""
            End If
        Next

        ' Excelアプリケーションを取得
        OBJ = GetObject(, "Excel.Application")
        ' GetObject attaches to a running Excel. If none is running, its error is swallowed by
        ' Resume Next and OBJ gets no new value; a Nothing OBJ leads to a new instance.
        If OBJ Is Nothing = True Then
            xlApp = New Microsoft.Office.Interop.Excel.Application
        End If
        If OBJ Is Nothing = False Then
            xlApp = CType(OBJ, Microsoft.Office.Interop.Excel.Application)
        End If

        objWorkBook = xlApp.Workbooks.Add()
        ' Str1 is overwritten here, after the style choice has been used. The range matches the
        ' array, for example 5 rows give "A1:B5", so one assignment fills the sheet.
        Str1 = "A1:B" & I

        With objWorkBook
            .Sheets(1).Range(Str1) = ExcelData
        End With
        ' Excel is made visible before the references are released, so the new workbook stays open
        ' for the user.
        xlApp.Visible = True

        Call Runtime.InteropServices.Marshal.ReleaseComObject(objWorkBook)
        Call Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        objWorkBook = Nothing
        xlApp = Nothing
        ' OBJ is cleared as well, so the next call starts with it empty.
        OBJ = Nothing

    End Sub

    Private Sub Bt_キャプチャ_Click(sender As Object, e As EventArgs) Handles Bt_キャプチャ.Click
        '==============================================================
        ' 動作内容  : 画像として取得ボタン押下時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   保存実行
        '===============================================================================
        SaveAct()

        '===============================================================================
        '   ファイル作成
        '===============================================================================
        If MyFilePath <> "" Then
            ' The capture runs only if MyFilePath is non-empty after SaveAct.
            With Panel_結果
                'パネルの実際のサイズを取得する
                I = .DisplayRectangle.Height
                ' The form's height is kept in Dbl1 so it can be put back after drawing.
                Dbl1 = Me.Height
                ' Undocking lets the panel take an explicit height; while docked, its size follows
                ' the form.
                .Dock = DockStyle.None ' Fillは使用不可
                ' Uses the whole scroll area so rows scrolled out of view are also drawn.
                .Height = I
                .Top = 0 ' 描画されていない部分を左上に表示
                .Left = 0

                ' The form is stretched to the content height plus 10 so the panel is not clipped,
                ' and the bitmap uses that same height.
                Me.Height = I + 10
                BMP = New Bitmap(.Width, Me.Height)

                .DrawToBitmap(BMP, New Rectangle(0, 0, .Width, Me.Height))

                Me.Height = Dbl1

                ' A fixed position and height are set before docking to Fill again, which restores
                ' the normal layout.
                .Left = 90
                .Top = 0
                .Height = 329

                .Dock = DockStyle.Fill


                BMP.Save(MyFilePath)
                BMP.Dispose()
                ' The saved file is opened with its associated program; the bitmap is disposed of
                ' before this.
                System.Diagnostics.Process.Start(MyFilePath)
            End With

        End If

    End Sub

    ''' <summary>
    ''' Besides the name list, this handler is attached in code to both boxes of every result row.
    ''' Selecting all text on entry lets typed input replace it.
    ''' </summary>
    Private Sub Text_Enter(sender As Object, e As EventArgs) Handles Text_対象一覧.Enter
        '==============================================================
        ' 動作内容  : テキストフォーカス時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   選択
        '===============================================================================
        Text1 = CType(sender, TextBox)
        Text1.SelectionStart = 0
        Text1.SelectionLength = Text1.TextLength

    End Sub

    Private Sub Text_KeyDown(sender As Object, e As KeyEventArgs)
        '==============================================================
        ' 動作内容  : キーダウン時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   キー移動
        '===============================================================================
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            Text1 = CType(sender, TextBox)
            ' The row number is the text after the last underscore, for example "Text_グループ_03"
            ' gives 3; Down then looks for 04 and Up for 02.
            I = CInt(Mid(Text1.Name, InStrRev(Text1.Name, "_") + 1))
            If e.KeyCode = Keys.Down Then
                I = I + 1
            End If
            If e.KeyCode = Keys.Up Then
                I = I - 1
            End If
            Text1 = Panel_結果.Controls.Item("Text_グループ_" & Format(I, "00"))
            ' Above the first row or below the last, the built name matches no control, Item
            ' returns Nothing and focus stays where it is.
            If Not Text1 Is Nothing Then
                Text1.Select()
            End If
        End If

    End Sub

    Private Sub NumUD_グループ数_Enter(sender As Object, e As EventArgs) Handles NumUD_グループ数.Enter
        '==============================================================
        ' 動作内容  : グループ数テキストフォーカス時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   選択
        '===============================================================================
        NumUD_グループ数.Select(0, Len(NumUD_グループ数.Value))

    End Sub

    Private Sub Panel_結果_MouseHover(sender As Object, e As EventArgs) Handles Panel_結果.MouseHover
        '==============================================================
        ' 動作内容  : パネル_マウスホバー時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   選択
        '===============================================================================
        Panel_結果.Select()

    End Sub

    Private Sub F_グループ分け_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        '==============================================================
        ' 動作内容  : フォームクローズ時
        ' 引数      : sender
        '             e
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   メニューフォーム表示
        '===============================================================================
        F_メニュー.Show()


    End Sub

    Sub ClearPanelCtrl()
        '==============================================================
        ' 動作内容  : [ClearPanelCtrl]
        ' 引数      : なし
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   前処理
        '===============================================================================
        I = Panel_結果.Controls.Count
        Do Until Panel_結果.Controls.Count = 1
            Ctrl1 = Panel_結果.Controls.Item(I - 1)
            If Ctrl1.Name <> "Panel_結果下部" Then
                Panel_結果.Controls.Remove(Ctrl1)
                Ctrl1.Dispose()
            End If
            I = I - 1
        Loop
        ' The first row starts here; the shuffle adds 35 to PosY for each row.
        PosX = 20
        PosY = 6
    End Sub

    Sub ClearCtrl()
        '==============================================================
        ' 動作内容  : [ClearCtrl]
        ' 引数      : なし
        ' 戻り値    : なし
        '==============================================================

        '===============================================================================
        '   クリア
        '===============================================================================
        Call ClearPanelCtrl()
        ' Resets the group count and the name list along with the rows, returning the form to its
        ' state after loading.
        NumUD_グループ数.Value = 2

        Text_対象一覧.Text = ""
        Text_対象一覧.Select()


    End Sub

End Class
