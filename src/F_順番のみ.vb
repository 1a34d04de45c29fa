''' <summary>
''' Keeps a growing list of input rows in the central panel, each pairing an editable original text
''' box with a read-only box that receives a shuffled order of the originals. Rows are built at run
''' time by MakeAndAddControlForPanel and named with a two-digit suffix taken from NumUD_コントロール数,
''' which holds the number the next row will get, so counter − 1 is the last row.
''' ClearControlFromPanel removes them back down to row 01 and resets the counter and the PosX/PosY
''' placement coordinates. Typing into the last row adds a blank row below it, and clearing the row
''' above that blank removes empty rows, so one empty row stays at the end. The buttons read the
''' rows, shuffle them, or pass them to dialog forms, Notepad, Excel or a bitmap file, exchanging
''' values with the dialogs through shared variables such as EndFG, Str1, TempBox and MotoText.
''' </summary>
Public Class F_順番のみ

    Private Sub F_順番のみ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ClearControlFromPanel sets PosX, PosY and the counter to 2, which
        ' MakeAndAddControlForPanel and the TextChanged handler rely on, so it has to run before
        ' any row is added.
        Call ClearControlFromPanel()
        Text_元_01.Text = ""
        Text_シャッフル_01.Text = ""
    End Sub

    '==========================================================================
    ' 処理概要：このフォームを閉じる際にメニュー画面を表示する
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub F_順番のみ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Shows the menu form's default instance again as this form closes.
        F_メニュー.Show()
    End Sub

    '==========================================================================
    ' 処理概要：元データ入力用テキストボックスに入力された場合に
    ' 　　　  ：新たに入力項目を増やす
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Text_元_TextChanged(sender As Object, e As EventArgs) Handles Text_元_01.TextChanged

        ' 変数に値を格納
        ReDim TextB(3)
        TextB(0) = DirectCast(sender, TextBox)
        ' The row number is the suffix after the last underscore, so "Text_元_03" gives "03"; only
        ' the last row (counter − 1) and the one above it (counter − 2) are handled, and edits
        ' further up change nothing.
        Str1 = Mid(TextB(0).Name, InStrRev(TextB(0).Name, "_") + 1)
        TextB(1) = DirectCast(Panel_中央.Controls("Text_シャッフル_" & Str1), TextBox)
        If CInt(Str1) >= NumUD_コントロール数.Value - 2 Then
            ' When the next row's box is found and this row has text, the empty first branch
            ' leaves the rows as they are. Otherwise text typed into the last row adds a blank
            ' row, and clearing the row directly above the trailing blank starts the removal loop.
            TextB(2) = DirectCast(Panel_中央.Controls("Text_元_" & CInt(Str1) + 1), TextBox)

            ' 更にコントロールを増やす
            If TextB(0).Text <> "" And TextB(2) IsNot Nothing Then
            ElseIf TextB(0).Text <> "" And CInt(Str1) = NumUD_コントロール数.Value - 1 Then
                ' Adding the row advances the counter, so the row just typed into is no longer the
                ' last and the new blank row becomes the next typing target.
                Call MakeAndAddControlForPanel()
                Exit Sub

                ' 入力項目を減らす
            ElseIf TextB(0).Text = "" And CInt(Str1) = NumUD_コントロール数.Value - 2 Then
                Do
                    ' FLG is reset to False only after a removal, so the loop ends at the first
                    ' pass that removes nothing. With the counter at 5, row 01 filled and rows 02
                    ' and 03 empty, clearing row 03 removes rows 04 and 03 and stops at row 01,
                    ' leaving row 02 as the trailing blank. Clearing row 01 instead stops when the
                    ' lookup of row 00 finds nothing.
                    FLG = True
                    TextB(3) = DirectCast(Panel_中央.Controls("Text_元_" & Format(NumUD_コントロール数.Value - 2, "00")), TextBox)
                    If Not TextB(3) Is Nothing Then
                        If TextB(3).Text = "" Then
                            NumUD_コントロール数.Value -= 1
                            TextB(0) = DirectCast(Panel_中央.Controls("Text_元_" & Format(NumUD_コントロール数.Value, "00")), TextBox)
                            TextB(1) = DirectCast(Panel_中央.Controls("Text_シャッフル_" & Format(NumUD_コントロール数.Value, "00")), TextBox)
                            With Panel_中央
                                .Controls.Remove(TextB(0))
                                .Controls.Remove(TextB(1))
                            End With
                            ' PosY is where the next row will go; if stepping back one 35-pixel
                            ' row spacing leaves it below zero, it is rebuilt from the Top of the
                            ' row that is now last, plus 35.
                            PosY -= 35
                            If PosY < 0 Then
                                TextB(2) = DirectCast(Panel_中央.Controls("Text_元_" & Format(NumUD_コントロール数.Value - 1, "00")), TextBox)
                                PosY = TextB(2).Top + 35
                            End If

                            FLG = False
                        End If
                    End If
                Loop Until FLG
                ' After the loop, focus goes to the remaining trailing blank row at counter − 1.
                TextB(0) = DirectCast(Panel_中央.Controls("Text_元_" & Format(NumUD_コントロール数.Value - 1, "00")), TextBox)
                TextB(0).Select()
            End If
        End If
    End Sub

    '==========================================================================
    ' 処理概要：テキストボックスにフォーカスが当たったとき、
    ' 　　　  ：内容を全選択状態にする
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Text_元_Enter(sender As Object, e As EventArgs) Handles Text_元_01.Enter
        ' Shared by the original and shuffled boxes, since MakeAndAddControlForPanel attaches it
        ' to both; selecting from 0 over TextLength highlights all the text.
        Text1 = DirectCast(sender, TextBox)
        Text1.SelectionStart = 0
        Text1.SelectionLength = Text1.TextLength
    End Sub

    '==========================================================================
    ' 処理概要：キー操作に応じてフォーカスの移動を行う
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Text_元_KeyDown(sender As Object, e As KeyEventArgs) Handles Text_元_01.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            Text1 = DirectCast(sender, TextBox)
            ' The target row is the current suffix plus or minus one, reformatted to two digits;
            ' moving up from row 01 or down past the last row finds no control, so focus stays
            ' put.
            I = Mid(Text1.Name, InStrRev(Text1.Name, "_") + 1)

            ' 下キーを押された場合
            If e.KeyCode = Keys.Down Then I += 1

            ' 上キーを押された場合
            If e.KeyCode = Keys.Up Then I -= 1

            ' 現在のフォーカスを外し、フォーカスに適したコントロールを持たせて操作ができるようにする
            Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(I, "00")), TextBox)
            If Text1 IsNot Nothing Then Text1.Select()
        End If
    End Sub

    '==========================================================================
    ' 処理概要：一括指定用画面から値を受け取り展開する
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Bt_一括指定_Click(sender As Object, e As EventArgs) Handles Bt_一括指定.Click

        MotoText = ""

        ' Counts the rows as (control count − 1) / 2, trailing blank included; with 7 controls
        ' that is 3 rows, each read into MotoText as one line followed by vbLf.
        I = Panel_中央.Controls.Count - 1
        If I > 0 Then
            I /= 2

            ' 元データレイアウトのテキスト取得
            For Cnt As Integer = 1 To I
                Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(Cnt, "00")), TextBox)
                MotoText &= Text1.Text & vbLf
            Next
        End If

        ' 改行記号があれば除去
        TempBox = Split(MotoText, vbLf)
        ' Dropping the last Split element removes the piece after the final vbLf: rows "a", "b"
        ' and a blank give "a\nb\n\n", which splits into four items, is cut to three and is
        ' rejoined as "a\nb\n".
        ReDim Preserve TempBox(UBound(TempBox) - 1)
        MotoText = Join(TempBox, vbLf)

        ' The dialog is modal, so EndFG and MotoText are read here only after it closes.
        F_一括入力.ShowDialog()

        If EndFG Then

            ' データ展開
            Call ClearControlFromPanel()
            ' Each line goes into row Cnt + 1; a non-empty line fires TextChanged on the last row,
            ' which adds the next row, so lines "a", "", "b" fill rows 01 to 03 and leave row 04
            ' as the trailing blank.
            TempBox = Split(MotoText, vbLf)
            For Cnt As Integer = 0 To UBound(TempBox)
                Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(Cnt + 1, "00")), TextBox)
                Text1.Text = TempBox(Cnt)
                ' 空の行は書いても行が増えないので、途中の空行はここで次の行を作る
                If TempBox(Cnt) = "" And Cnt < UBound(TempBox) Then Call MakeAndAddControlForPanel()
            Next

            ' フォーカスを設定
            I = NumUD_コントロール数.Value - 1
            ' Focus goes to the trailing blank row at counter − 1.
            Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(I, "00")), TextBox)
            Text1.Select()
        End If
    End Sub

    '==========================================================================
    ' 処理概要：登録済みのデータから指定された値を展開する
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Bt_登録値から_Click(sender As Object, e As EventArgs) Handles Bt_登録値から.Click

        ' 登録済みのデータ一覧用画面から値を受け取り展開する
        F_登録一覧から入力.ShowDialog()

        If EndFG Then

            ' データ展開
            For Cnt As Integer = 0 To UBound(TempBox)
                ' Each element is written into the current last row; a non-empty value makes
                ' TextChanged add a new last row for the next element, while an empty value leaves
                ' the row blank so the next element overwrites it.
                I = NumUD_コントロール数.Value - 1

                Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(I, "00")), TextBox)

                Text1.Text = TempBox(Cnt)
            Next
            I = NumUD_コントロール数.Value - 1

            ' フォーカスを設定
            Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(I, "00")), TextBox)
            Text1.Select()
        End If
    End Sub

    '==========================================================================
    ' 処理概要：一括クリア
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Bt_クリア_Click(sender As Object, e As EventArgs) Handles Bt_クリア.Click

        ' MsgBox returns the button pressed, compared through Str1 with vbNo; any other answer
        ' clears the rows.
        Str1 = MsgBox("現在の内容を全てクリアします。よろしいですか？", vbQuestion + vbYesNo, "【確認】")

        If Str1 = vbNo Then

        Else

            Call ClearControlFromPanel()
            Text_元_01.Text = ""
            Text_シャッフル_01.Text = ""
            Text_元_01.Select()
        End If
    End Sub

    '==========================================================================
    ' 処理概要：元データの並び順をシャッフルした結果を反映する
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Bt_シャッフル_Click(sender As Object, e As EventArgs) Handles Bt_シャッフル.Click

        I = Panel_中央.Controls.Count - 1

        If I < 6 Then
            MsgBox("シャッフルを行うには2件以上のデータが必要です", vbExclamation, "【注意】")
            Text_元_01.Select()
            Exit Sub
        End If

        ' 初期化
        ReDim TempBox(0)
        ' TempBox grows by one slot per row, and the spare slot left after the loop is trimmed:
        ' for rows 01 and 02 it reaches index 2, then J drops to 1 and the array keeps two items.
        J = 0

        ' 指定された数の1/2を取得( - 1は、最後に必ず空欄ができるため)
        I /= 2
        For Cnt As Integer = 1 To I - 1
            Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(Cnt, "00")), TextBox)
            TempBox(J) = Text1.Text
            J += 1
            ReDim Preserve TempBox(J)
        Next
        J -= 1
        ReDim Preserve TempBox(J)

        ' シャッフルを行う
        TempBox2 = (From no In TempBox Order By Guid.NewGuid).ToArray

        ' データ展開
        For Cnt As Integer = 0 To UBound(TempBox)
            ' Ordering by a fresh Guid per element puts TempBox2 in random order, and it is
            ' written into the shuffled boxes from row 01; the trailing row's shuffled box is not
            ' written.
            Text1 = DirectCast(Panel_中央.Controls("Text_シャッフル_" & Format(Cnt + 1, "00")), TextBox)
            Text1.Text = TempBox2(Cnt)
        Next

    End Sub

    '==========================================================================
    ' 処理概要：テキストに表示（メモ帳）
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Bt_テキストで表示_Click(sender As Object, e As EventArgs) Handles Bt_テキストで表示.Click

        I = Panel_中央.Controls.Count - 1

        ' Same row-count guard as the shuffle button.
        If I < 6 Then
            MsgBox("テキスト表示するには2件以上のデータが必要です", vbExclamation, "【注意】")
            Text_元_01.Select()
            Exit Sub
        End If

        F_表示選択.ShowDialog()

        If EndFG Then

            ' 指定された数の1/2を取得( - 1は、最後に必ず空欄ができるため)
            I /= 2
            Str2 = ""

            For Cnt As Integer = 1 To I - 1
                Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(Cnt, "00")), TextBox)
                Text2 = DirectCast(Panel_中央.Controls("Text_シャッフル_" & Format(Cnt, "00")), TextBox)

                ' Str1 is read after F_表示選択 closes: "両方" writes "original,shuffled" per line and
                ' "片方" only the shuffled value, for rows 01 to I − 1 after halving, without the
                ' trailing blank.
                If Str1 = "両方" Then Str2 &= Text1.Text & "," & Text2.Text & vbLf
                If Str1 = "片方" Then Str2 &= Text2.Text & vbLf
            Next

            ' Shell returns the process id, used both to wait for Notepad and to activate it.
            I = Shell("notepad.exe", vbNormalFocus)
            ' Notepad is activated by its process once its window is ready, whatever its title.
            System.Diagnostics.Process.GetProcessById(I).WaitForInputIdle()
            AppActivate(I)
            ' SendKeys treats + ^ % ~ ( ) { } [ ] as commands, so the regex wraps each in braces
            ' to have it typed literally: "a+b" is sent as "a{+}b".
            System.Windows.Forms.SendKeys.Send(System.Text.RegularExpressions.Regex.Replace(Str2, "[+^%~(){}\[\]]", "{$0}"))

        End If
    End Sub

    '==========================================================================
    ' 処理概要：Excelに表示
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Private Sub Bt_Excelで表示_Click(sender As Object, e As EventArgs) Handles Bt_Excelで表示.Click

        ' ■Excelオブジェクトを取得する
        On Error Resume Next               ' エラートラップ有効化

        ' Excelを起動せず一瞬でOBJを開放してしまうため、一度変数にセットする
        xlApp = New Microsoft.Office.Interop.Excel.Application

        ' Excelが存在した場合
        If Err.Number = 0 Then

            ' パスを取り出すことで、実行されているExcelのバージョンを特定し、
            ' 起動の確認を取る
            If Dir(xlApp.Path & "\EXCEL.EXE") <> "" Then
                ' Reaching here means creating the Excel instance raised no error and EXCEL.EXE
                ' exists in its Path; that instance only confirms Excel is present and is quit and
                ' released below.
                ExcelPath = xlApp.Path & "\EXCEL.EXE"
            Else
                MsgBox("Excelが存在しません", vbExclamation, "【注意】")
                On Error GoTo 0
                Exit Sub
            End If

            ' Excel自体が存在しない場合
        Else
            MsgBox("パスの取得に失敗しました", vbInformation, "【報告】")
            On Error GoTo 0
            Exit Sub
        End If

        ' 確認のために起動したExcelは終了して解放する
        xlApp.Quit()
        Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)

        F_表示選択.ShowDialog()

        If EndFG Then

            ' 指定された数の1/2を取得( - 1は、最後に必ず空欄ができるため)
            I = (Panel_中央.Controls.Count - 1) / 2 - 1
            ReDim ExcelData(I - 1, 1)

            For Cnt As Integer = 1 To I
                Text1 = DirectCast(Panel_中央.Controls("Text_元_" & Format(Cnt, "00")), TextBox)
                Text2 = DirectCast(Panel_中央.Controls("Text_シャッフル_" & Format(Cnt, "00")), TextBox)

                If Str1 = "両方" Then
                    ExcelData(Cnt - 1, 0) = Text1.Text
                    ExcelData(Cnt - 1, 1) = Text2.Text
                End If
                ' "片方" puts the shuffled value in column A and leaves column B blank.
                If Str1 = "片方" Then
                    ExcelData(Cnt - 1, 0) = Text2.Text
                    ExcelData(Cnt - 1, 1) = ""
                End If
            Next

            ' Excelを開く
            OBJ = GetObject(, "Excel.Application")
            ' On Error Resume Next is still in force, so when GetObject finds no running Excel it
            ' leaves OBJ as Nothing and a new instance is started; otherwise the running instance
            ' is reused.
            If OBJ Is Nothing Then
                xlApp = New Microsoft.Office.Interop.Excel.Application
            End If
            If OBJ IsNot Nothing Then
                xlApp = OBJ
            End If

            ' 新しいシートを作成
            objWorkBook = xlApp.Workbooks.Add()
            Str1 = "A1:B" & I
            ' Assigning the 2-D array to a range of the same shape fills it cell by cell, first
            ' index to sheet row and second to column A or B.
            objWorkBook.Sheets(1).Range(Str1).Value = ExcelData

            ' シートにコピー
            xlApp.Visible = True
            ' The COM references are released after Excel is made visible, so the new workbook
            ' stays open for the user.
            Runtime.InteropServices.Marshal.ReleaseComObject(objWorkBook)
            Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
            objWorkBook = Nothing
            xlApp = Nothing
            OBJ = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Captures the whole scrollable content of the central panel to the path chosen through
    ''' SaveAct and then opens the file; nothing happens unless MyFilePath is set.
    ''' </summary>
    Private Sub Bt_キャプチャ_Click(sender As Object, e As EventArgs) Handles Bt_キャプチャ.Click

        ' フォルダ・ファイル指定を利用可能にする
        Call SaveAct()

        If MyFilePath <> "" Then
            ' パネル領域を含めた全体の表示を取得するため、
            ' パネルのスクロールエリアの高さを算出する
            I = Panel_中央.DisplayRectangle.Height
            Dbl1 = Me.Height

            ' 大きさを設定してキャプチャ処理実行
            Panel_中央.Dock = DockStyle.None
            Panel_中央.Height = I
            Panel_中央.Top = 0
            Panel_中央.Left = 0
            Me.Height = I + 10
            BMP = New Bitmap(Panel_中央.Width, Me.Height)
            Panel_中央.DrawToBitmap(BMP, New Rectangle(0, 0, Panel_中央.Width, Me.Height))

            ' 指定した大きさを元に戻す
            Me.Height = Dbl1
            ' Dbl1 holds the form height saved before resizing; the panel goes back below Panel_上
            ' before being docked with Fill again.
            Panel_中央.Left = 0
            ' 291 is the designer Height.
            Panel_中央.Top = Panel_上.Height
            Panel_中央.Height = 291
            Panel_中央.Dock = DockStyle.Fill

            ' 保存・後始末
            BMP.Save(MyFilePath)
            ' The bitmap is disposed once written; Process.Start then opens the saved file with
            ' its associated program.
            BMP.Dispose()

            ' 保存した画像を表示
            System.Diagnostics.Process.Start(MyFilePath)
        End If
    End Sub

    '==========================================================================
    ' 処理概要：元データ入力用テキストボックス、シャッフル結果反映用
    ' 　　　  ：となるテキストボックスを新規作成してパネルに貼り付ける
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Sub MakeAndAddControlForPanel()

        ' 前のパネルに既に作成されたコントロールのTopの値に35足した値を
        ' 新しく作成するコントロールのTopの値として設定する
        If Panel_中央.Controls.Count > 11 Then
            ' Once the panel has more than 11 controls, PosY is taken from the Top of the last
            ' control added (the previous row's shuffled box) plus 35 rather than from the running
            ' PosY.
            PosY = Panel_中央.Controls(Panel_中央.Controls.Count - 1).Top + 35
        End If

        ' 新しいコントロールを生成する処理
        For Cnt As Integer = 0 To 1
            TextB(Cnt) = New TextBox

            With TextB(Cnt)

                ' 共通プロパティ設定
                If Cnt = 0 Then
                    ' Both boxes use the counter's current value as their suffix, so a counter of
                    ' 2 creates Text_元_02 and Text_シャッフル_02 at y = 41 and x = 12 and 238, each 190
                    ' × 29; PosY then moves down 35 and the counter goes up one.
                    .Name = "Text_元_" & Format(NumUD_コントロール数.Value, "00")
                    .Bounds = New Rectangle(PosX, PosY, 190, 29)
                    .ImeMode = Windows.Forms.ImeMode.Hiragana

                    ' イベントハンドラ追加
                    AddHandler TextB(Cnt).TextChanged, AddressOf Text_元_TextChanged
                    AddHandler TextB(Cnt).Enter, AddressOf Text_元_Enter
                    AddHandler TextB(Cnt).KeyDown, AddressOf Text_元_KeyDown
                Else
                    .Name = "Text_シャッフル_" & Format(NumUD_コントロール数.Value, "00")
                    .Bounds = New Rectangle(PosX + 226, PosY, 190, 29)
                    ' The shuffled box is read-only and out of the tab order, and gets only the
                    ' Enter handler, so it neither grows the list nor responds to arrow keys.
                    .ReadOnly = True
                    .BackColor = Color.FromArgb(255, 255, 220)
                    .TabStop = False

                    ' イベントハンドラ追加
                    AddHandler TextB(Cnt).Enter, AddressOf Text_元_Enter
                End If
            End With

            ' パネルへコントロールを追加
            Panel_中央.Controls.Add(TextB(Cnt))
        Next

        ' Y座標を移動
        PosY += 35

        ' コントロールカウントを進める
        NumUD_コントロール数.Value += 1

    End Sub

    '==========================================================================
    ' 処理概要：パネルのコントロールを削除する
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '==========================================================================
    Sub ClearControlFromPanel()

        ' Removes each run-time row from 02 up to counter − 1, found by name, and disposes both
        ' boxes; with the counter at 5, rows 02, 03 and 04 go. Row 01 is kept and emptied.
        I = NumUD_コントロール数.Value - 1

        ReDim TextB(1)

        ' 表示されているテキストボックスを全て削除する
        For Cnt As Integer = 2 To I
            TextB(0) = DirectCast(Panel_中央.Controls("Text_元_" & Format(Cnt, "00")), TextBox)
            TextB(1) = DirectCast(Panel_中央.Controls("Text_シャッフル_" & Format(Cnt, "00")), TextBox)

            ' Lookups use Cnt rather than the counter, and the counter is set to 2 afterward.
            NumUD_コントロール数.Value -= 1

            With Panel_中央
                .Controls.Remove(TextB(0))
                .Controls.Remove(TextB(1))
            End With
            TextB(0).Dispose()
            TextB(1).Dispose()

        Next

        ' すでにコントロールとして存在している
        ' テキストボックスの内容をクリア
        Text_元_01.Text = ""
        Text_シャッフル_01.Text = ""

        ' コントロールカウントと座標をデフォルト値へ戻す
        NumUD_コントロール数.Value = 2
        ' 12 and 41 are the left and top of the next row 02, and a counter of 2 means row 01 is
        ' the only row left.
        PosX = 12
        PosY = 41

    End Sub

    '========================================================
    ' 処理概要：コントロールのキャプチャを実行
    ' 　　　  ：
    ' 　　　  ：
    ' 戻り　値：
    ' その他　：
    '========================================================
    Function CaptureControl(ByVal ctrl As Control) As Bitmap
        Dim hdcDest As IntPtr
        Dim CapBmp As Bitmap
        Dim g As Graphics

        CapBmp = New Bitmap(ctrl.Width, I)
        g = Graphics.FromImage(CapBmp)
        hdcDest = g.GetHdc
        ' ウィンドウの描画を要求 
        PrintWindow(ctrl.Handle, hdcDest, 0)
        ' 後始末 
        g.ReleaseHdc(hdcDest)
        g.Dispose()

        Return CapBmp
    End Function

End Class
