' Maintains a list of registered entries, each held as one comma-joined line
' "name,item1,...,item5" in Register, shown row for row in the grid and saved to TourokuFile.
' Condition gives each of the five items a show flag, a caption and an input type, and the type
' decides whether the item is entered in a text box or a numeric box. SetCtrl points the shared
' handles Cols1, Lab1, Text1 and NumUD1 at one item's controls, so CtrlDispChange and every
' per-item loop call it first. Add, edit and delete keep grid row N and Register(N) as the same
' entry, then append to or rewrite the whole file.
Option Explicit On
Imports System.IO
Imports System.Text

Public Class F_登録
	' ------------------------------------------------------------------
	' フォームが読み込まれた
	' ------------------------------------------------------------------
	Private Sub F_登録_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim I = 0, J As Integer

		' 登録済み一覧に登録されているものを表示
		DGV_登録済み一覧.Rows.Clear()		' 一度すべてクリア
		' An empty entry marks the end of the used part of Register, so slots after it are never
		' shown.
		For I = 0 To UBound(Register)
			If Register(I) = "" Then Exit For ' 終端なら終了
			' Field J of the line goes to grid column J: column 0 is the name and columns 1 to 5
			' are the items.
			TempBox = Split(Register(I), ",")
			With DGV_登録済み一覧
				.Rows.Add()
				M_変数.I = .Rows.Count - 1
				For J = 0 To UBound(TempBox)
					.Rows(M_変数.I).Cells(J).Value = TempBox(J)
				Next
			End With
		Next

		' 条件項目(Lab_条件項目x / Txt_条件項目x /　NunUD_条件項目x )の非表示
		For I = 1 To 5
			Me.SplitC_上下.Panel2.Controls("Lab_条件項目" & I).Visible = False
			Me.SplitC_上下.Panel2.Controls("Text_条件項目" & I).Visible = False
			Me.SplitC_上下.Panel2.Controls("NumUD_条件項目" & I).Visible = False
		Next
		For I = 0 To 4
			TempBox = Split(Condition(I), ",")
			' Each Condition line holds the show flag, the caption and the input type, in that
			' order; items whose flag is false stay hidden.
			If CBool(TempBox(0)) Then
				SetCtrl(I + 1)
				Cols1.HeaderText = CStr(TempBox(1))
				Lab1.Text = CStr(TempBox(1))
				CtrlDispChange(I + 1, CStr(TempBox(2)))
			End If
		Next I

		' 登録済み一覧に登録されている全行の選択を解除
		' →コントロールの動きにより、共通の処理(DGV_登録済み一覧_CellMouseClick)内で選択解除を行うと　２行目を
		' 選択した時に上手く表示されないので選択解除は共通処理外で対応
		For I = 0 To DGV_登録済み一覧.Rows.Count - 1
			DGV_登録済み一覧.Rows(I).Selected = False
		Next

		Text_名称.Select()
	End Sub

	' ------------------------------------------------------------------
	' フォームが閉じられる直前
	' ------------------------------------------------------------------
	Private Sub F_登録_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		' メインフォームを表示
		F_メニュー.Show()
	End Sub

	' ------------------------------------------------------------------
	' 条件項目の指定の設定
	' ------------------------------------------------------------------
	Private Sub Bt_条件項目設定_Click(sender As Object, e As EventArgs) Handles Bt_条件項目設定.Click
		Dim I = 0, J As Integer
		' 条件項目を設定(条件設定フォームを開く)
		F_条件項目設定.ShowDialog()
		' EndFG is read as the dialog's result; if it is not set, nothing on this form changes.
		If EndFG Then
			For I = 0 To 4
				SetCtrl(I + 1)
				TempBox = Split(Condition(I), ",")
				Cols1.HeaderText = CStr(TempBox(1))
				Lab1.Text = CStr(TempBox(1))
				ToolTip_説明.SetToolTip(Lab1, CStr(TempBox(1)))
				CtrlDispChange(I + 1, CStr(TempBox(2)))
				' 表示しない項目は、読み込み時と同じく見出しも隠す
				Lab1.Visible = CBool(TempBox(0))

				' 条件項目設定の結果、条件を満たさないデータは以降使用不可とする
				' →条件項目設定前にデータが無ければ対象がテキストでも条件を満たしている場合のみ登録可
				' ※数値項目の範囲変更に関しては条件項目の設定をやり直すと範囲外だった事は気にしない
				If Types(I) <> "" And Types(I) Like "テキスト*" And TempBox(2) Like "数値*" Then
					' The grid cells and the same fields of Register and the file are blanked.
					If DGV_登録済み一覧.Rows.Count > 0 Then
						' 総当たりで満たない対象をクリア
						For J = 0 To Me.DGV_登録済み一覧.Rows.Count - 1
							' Example: if item 2 changes to numeric, a cell holding "abc" becomes
							' "" and a cell holding "12" is kept; Register(J) is changed the same
							' way because grid row J and Register(J) hold the same entry.
							If IsNumeric(DGV_登録済み一覧.Rows(J).Cells(I + 1).Value) = False Then
								DGV_登録済み一覧.Rows(J).Cells(I + 1).Value = ""
								' データも同じ項目をクリア
								TempBox2 = Split(Register(J), ",")
								TempBox2(I + 1) = ""
								Register(J) = Join(TempBox2, ",")
							End If
						Next J
						' ファイルの書き換え
						Using Pen As New StreamWriter(TourokuFile, False, Encoding.Default)
							For J = 0 To UBound(Register)
								Pen.WriteLine(Register(J))
							Next J
						End Using
					End If
				End If
			Next
		End If
	End Sub

	' ------------------------------------------------------------------
	' クリアボタンクリック
	' ------------------------------------------------------------------
	Private Sub Bt_クリア_Click(sender As Object, e As EventArgs) Handles Bt_クリア.Click
		' --------------------------
		' 各種データをクリア
		' --------------------------
		ClearCtrl()
	End Sub

	' ------------------------------------------------------------------
	' 登録ボタンクリック
	' ------------------------------------------------------------------
	Private Sub Bt_登録_Click(sender As Object, e As EventArgs) Handles Bt_登録.Click
		' 入力チェック
		If Text_名称.Text = "" Then
			MsgBox("名称は必須です", MsgBoxStyle.Exclamation, "【注意】")
			Text_名称.Select()
			Exit Sub
		End If

		' 重複データチェック
		CheckSameData("Sinki", -1)

		' もし重複があればエラーメッセージを表示し終了
		If FLG Then
			FLG = False
			Exit Sub
		End If

		' 新規登録(一覧に追加)
		TempBox = Split(Str1, ",")

		With Me.DGV_登録済み一覧
			.Rows.Add()
			I = .Rows.Count - 1
			For K As Integer = 0 To UBound(TempBox)
				.Rows(I).Cells(K).Value = TempBox(K)
			Next K
		End With
		' 一覧へはスクロールを行わないと見えないので
		DGV_登録済み一覧.FirstDisplayedScrollingRowIndex = DGV_登録済み一覧.Rows.Count - 1

		' ファイルへは追記
		Using pen As New StreamWriter(TourokuFile, True, Encoding.Default)
			pen.WriteLine(Str1)
		End Using

		' データは領域の末尾へ追加
		I = UBound(Register)
		' The empty end marker left by loading or deleting is reused; the array grows only when
		' the last slot is already used. Example: {"a",""} becomes {"a",new}, while {"a"} grows to
		' {"a",new}.
		If Register(I) <> "" Then
			I += 1
			ReDim Preserve Register(I)
		End If
		Register(I) = Str1

		' 入力項目クリア
		ClearCtrl()
	End Sub

	' ------------------------------------------------------------------
	' 編集ボタンクリック
	' ------------------------------------------------------------------
	Private Sub Bt_編集_Click(sender As Object, e As EventArgs) Handles Bt_編集.Click
		' カーソル有り？
		If DGV_登録済み一覧.Rows.Count = 0 Then
			MsgBox("編集対象が存在しません", MsgBoxStyle.Exclamation, "【注意】")
			Text_名称.Select()
			Exit Sub
		End If
		I = -1
		For K As Integer = 0 To DGV_登録済み一覧.Rows.Count - 1
			If DGV_登録済み一覧.Rows(K).Selected Then
				I = 1
				Exit For
			End If
		Next
		If I = -1 Then
			MsgBox("対象を選択してください", MsgBoxStyle.Exclamation, "【注意】")
			Exit Sub
		End If

		' 入力チェック
		If Text_名称.Text = "" Then
			MsgBox("名称は必須です", MsgBoxStyle.Exclamation, "【注意】")
			Text_名称.Select()
			Exit Sub
		End If

		I = DGV_登録済み一覧.SelectedRows(0).Index
		' 重複データチェック
		CheckSameData("Hensyu", I)
		' もし重複があればエラーメッセージを表示し終了
		If FLG Then
			FLG = False
			Exit Sub
		End If

		' 確認ダイアログ
		Str1 = MsgBox("編集を実行します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "【確認】")
		' Any answer other than No goes ahead.
		If Str1 <> vbNo Then
			Str1 = ""
			' 同名データが無ければ登録を行う
			' 一覧の編集
			I = DGV_登録済み一覧.SelectedRows(0).Index
			With DGV_登録済み一覧.Rows(I)
				.Cells(0).Value = Text_名称.Text
				Str1 = Text_名称.Text & ","
				For J As Integer = 1 To 5
					SetCtrl(J)
					' The line is built in the same way as in CheckSameData, so an edited entry
					' can be found again by the duplicate check.
					If Text1.Visible Then
						.Cells(J).Value = Text1.Text
						Str1 = Str1 & Text1.Text
					End If
					If NumUD1.Visible Then
						.Cells(J).Value = NumUD1.Value
						Str1 = Str1 & NumUD1.Value
					End If
					Str1 = Str1 & ","
				Next J
			End With
			' This drops the comma added after item 5.
			Str1 = Mid(Str1, 1, Len(Str1) - 1)
			' データの書き換え
			Register(I) = Str1
			' ファイルの書き換え
			Using Pen As New StreamWriter(TourokuFile, False, Encoding.Default)
				For J As Integer = 0 To UBound(Register)
					Pen.WriteLine(Register(J))
				Next J
			End Using

			' 入力項目クリア
			ClearCtrl()
		End If
	End Sub

	' ------------------------------------------------------------------
	' 削除ボタンクリック
	' ------------------------------------------------------------------
	Private Sub Bt_削除_Click(sender As Object, e As EventArgs) Handles Bt_削除.Click
		' カーソル有り？
		If DGV_登録済み一覧.Rows.Count = 0 Then
			MsgBox("削除対象が存在しません", MsgBoxStyle.Exclamation, "【注意】")
			Text_名称.Select()
			Exit Sub
		End If
		I = -1
		For J As Integer = 0 To DGV_登録済み一覧.Rows.Count - 1
			If DGV_登録済み一覧.Rows(J).Selected Then
				I = 1
				Exit For
			End If
		Next
		If I = -1 Then
			MsgBox("対象を選択してください", MsgBoxStyle.Exclamation, "【注意】")
			Exit Sub
		End If

		Str1 = MsgBox("選択した対象を削除します。よろしいですか？" & vbCrLf & vbCrLf & Text_名称.Text,
			MsgBoxStyle.YesNo + MsgBoxStyle.Question, "【確認】")

		If Str1 <> vbNo Then
			I = DGV_登録済み一覧.SelectedRows(0).Index
			' The entry is blanked first, then Register is rebuilt from the entries that are not
			' empty.
			Register(I) = ""

			' 空のデータを除いたものを用意する.
			ReDim TempBox(0)
			J = 0
			For I As Integer = 0 To UBound(Register)
				If Register(I) <> "" Then
					TempBox(J) = Register(I)
					J += 1
					' TempBox always keeps one unused slot past the last copied entry. That slot
					' becomes the empty end marker when Register is rebuilt with J+1 slots.
					ReDim Preserve TempBox(J)
				End If
			Next I
			If J > 0 Then ReDim Preserve TempBox(J)

			' 該当データの削除
			ReDim Register(J)
			For I As Integer = 0 To J
				Register(I) = CStr(TempBox(I))
			Next I
			' 一覧の行削除
			DGV_登録済み一覧.Rows.RemoveAt(I)
			' 既存のファイルを上書きジナの情報で書き換え
			Using Pen As New StreamWriter(TourokuFile, False, Encoding.Default)
				For I As Integer = 0 To UBound(Register)
					Pen.WriteLine(Register(I))
				Next I
			End Using

			ClearCtrl()
		End If
	End Sub

	' ------------------------------------------------------------------
	' 登録済み一覧をクリックした時
	' ------------------------------------------------------------------
	Private Sub DGV_登録済み一覧_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV_登録済み一覧.CellMouseClick
		Dim wRow As DataGridViewRow
		' The inputs are cleared before the selection is checked, so clicking with no row selected
		' leaves an empty form.
		Text_名称.Text = ""
		For J As Integer = 1 To 5
			SetCtrl(J)
			Text1.Text = ""
			NumUD1.Value = 0
		Next J

		If DGV_登録済み一覧.SelectedRows.Count = 0 Then Exit Sub

		I = DGV_登録済み一覧.SelectedRows(0).Index
		wRow = DGV_登録済み一覧.Rows(I)
		Text_名称.Text = CStr(wRow.Cells(0).Value)
		For J As Integer = 1 To 5
			SetCtrl(J)
			' Empty cells are skipped, so CDec only gets values that are filled in. Only the
			' control that is visible for the item receives the value.
			If CStr(wRow.Cells(J).Value) <> "" Then
				If Text1.Visible Then Text1.Text = CStr(wRow.Cells(J).Value)
				If NumUD1.Visible Then NumUD1.Value = CDec(wRow.Cells(J).Value)
			End If
		Next J
	End Sub

	' ------------------------------------------------------------------
	' テキストボックスがフォーカスを受け取ったとき
	' ------------------------------------------------------------------
	Private Sub Text_Enter(sender As Object, e As EventArgs) Handles Text_名称.Enter, Text_条件項目1.Enter, Text_条件項目2.Enter, Text_条件項目3.Enter, Text_条件項目4.Enter, Text_条件項目5.Enter
		' 編集対象のコントロールの取得
		Text1 = CType(sender, TextBox)
		Text1.SelectionStart = 0
		' The whole text is selected, so typing replaces the old value.
		Text1.SelectionLength = Text1.TextLength
	End Sub

	' ------------------------------------------------------------------
	' 数値項目がフォーカスを受け取ったとき
	' ------------------------------------------------------------------
	Private Sub NumUD_条件項目_Enter(sender As Object, e As EventArgs) Handles NumUD_条件項目1.Enter, NumUD_条件項目2.Enter, NumUD_条件項目3.Enter, NumUD_条件項目4.Enter, NumUD_条件項目5.Enter
		' 編集対象のコントロールの取得
		NumUD1 = CType(sender, NumericUpDown)
		NumUD1.Select(0, Len(NumUD1.Value))
	End Sub

	' ------------------------------------------------------------------
	' コントロールの表示／非表示の切り替え(やや特殊)
	' ------------------------------------------------------------------
	Public Sub CtrlDispChange(No As Integer, CtrlType As String)
		' --------------------------
		' まず、すべての項目を非表示に
		' --------------------------
		Text1.Visible = False
		NumUD1.Visible = False
		Lab1.Visible = True

		' --------------------------
		' 形式に応じた表示に
		' --------------------------
		' テキストボックス項目
		If CtrlType Like "テキスト*" Then
			Text1.Visible = True
			' Other text types leave ImeMode as it was.
			If CtrlType = "テキスト（日本語使用可）" Then
				Text1.ImeMode = ImeMode.Hiragana
			ElseIf CtrlType = "テキスト（英数字のみ）" Then
				Text1.ImeMode = ImeMode.Disable
			End If
			' 数値入力項目
		ElseIf CtrlType Like "数値*" Then
			NumUD1.Visible = True
			' Both numeric types are limited to the range -2000 to 2000. The integer type steps by
			' 1 and the decimal type steps by 0.1 with one decimal place.
			NumUD1.Maximum = 2000
			NumUD1.Minimum = -2000
			If CtrlType = "数値（整数のみ）" Then
				NumUD1.DecimalPlaces = 0
				NumUD1.Increment = 1
			ElseIf CtrlType = "数値（小数点込み）" Then
				NumUD1.DecimalPlaces = 1
				NumUD1.Increment = 0.1
			End If
		End If
	End Sub

	' ------------------------------------------------------------------
	' コントロール指定のためのオブジェクト取得（共通処理）
	' ------------------------------------------------------------------
	Public Sub SetCtrl(No As Integer)
		' Grid column No matches item No because column 0 holds the name. Controls are found in
		' Panel2 by name plus number, so No must be between 1 and 5.
		Cols1 = Me.DGV_登録済み一覧.Columns(No)
		Lab1 = CType(Me.SplitC_上下.Panel2.Controls("Lab_条件項目" & No), Label)
		NumUD1 = CType(Me.SplitC_上下.Panel2.Controls("NumUD_条件項目" & No), NumericUpDown)
		Text1 = CType(Me.SplitC_上下.Panel2.Controls("Text_条件項目" & No), TextBox)
	End Sub

	' ------------------------------------------------------------------
	' 各種データのクリア
	' ------------------------------------------------------------------
	Public Sub ClearCtrl()
		' --------------------------
		' 各種データをクリア
		' --------------------------
		For I As Integer = 1 To 5
			SetCtrl(I)
			Text1.Text = ""
			' The numeric boxes go back to 0, which is the value an empty entry is shown as.
			NumUD1.Value = 0
		Next
		' The selection is cleared too, so edit and delete need a fresh click after a clear.
		If DGV_登録済み一覧.Rows.Count > 0 Then
			For I As Integer = 0 To DGV_登録済み一覧.Rows.Count - 1
				DGV_登録済み一覧.Rows(I).Selected = False
			Next
		End If
		Text_名称.Text = ""
		Text_名称.Select()
	End Sub

	' ------------------------------------------------------------------
	' 重複データチェック
	' 　検索用文字列生成は　登録外ですでに作成されているが、条件で
	' 　↑分岐するため処理が複雑になっているので分かりやすい共通処理
	' 　で再度作成
	' ------------------------------------------------------------------
	Public Sub CheckSameData(Syori As String, EditRow As Integer)
		' The result is given back through FLG and Str1 rather than a return value, and callers
		' reset FLG.
		FLG = False
		Str1 = Text_名称.Text & ","
		For I As Integer = 1 To 5
			SetCtrl(I)
			' Hidden items add an empty field, so every line has six fields. Example: name "A",
			' item 1 text "x", item 2 numeric 3, others hidden gives "A,x,3,,,".
			If Text1.Visible Then
				Str1 = Str1 & Text1.Text
			End If
			If NumUD1.Visible Then
				Str1 = Str1 & NumUD1.Value
			End If
			Str1 = Str1 & ","
		Next
		Str1 = Mid(Str1, 1, Len(Str1) - 1)
		' 新規、編集共通（編集処理時は、変更後登録済みと同一になるかをチェック）
		I = Array.IndexOf(Register, Str1)
		If Syori = "Hensyu" And I = EditRow Then I = -1	' 編集対象行と一致していれば問題なし
		If I > -1 Then	' あればエラーメッセージを表示し終了
			MsgBox("同内容のデータが登録済みです", MsgBoxStyle.Exclamation, "【注意】")
			Text_名称.Select()
			FLG = True
		End If
	End Sub

End Class
