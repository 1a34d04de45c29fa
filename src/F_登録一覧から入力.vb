''' <summary>
''' A form that lists registered records, filters them by a name condition and up to five
''' configurable field conditions joined by AND or OR, and returns the first field of each ticked
''' row. Each record in Register is a comma-separated string, and its fields fill grid columns 1
''' onward after the checkbox column. SetCtrl must run before any code that uses Lab1, NumUD1,
''' Text1, Combo1 or Cols1, because it points them at one condition slot. Str2 is shared as a guard
''' ("Start", "Check", "All", "") so that the select-all checkbox and the row checkboxes do not keep
''' triggering each other. Bt_反映 leaves the chosen values in TempBox and sets EndFG to True before
''' closing.
''' </summary>
Public Class F_登録一覧から入力
    Private Sub F_登録一覧から入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim I As Integer

        ' "Start" makes CellValueChanged ignore the value changes raised while the rows are
        ' loaded.
        Str2 = "Start"
        For I = 0 To 4
            ' Each Condition entry holds three fields: whether the slot is in use, the header and
            ' label text, and the control type passed to CtrlDispChange. Slot I+1 is bound to grid
            ' column I+2.
            TempBox = Split(Condition(I), ",")

            If CBool(TempBox(0)) Then
                SetCtrl(I + 1)
                Cols1.HeaderText = TempBox(1)
                Lab1.Text = TempBox(1)
                CtrlDispChange(I + 1, TempBox(2))
            End If
        Next

        '配置済みの条件を一覧に表示する
        DispRegistryData()

        '選択を外す
        Str2 = "Check"
        ' Str2 is "Check" here so that the CheckedChanged handler does not write False into every
        ' row.
        Check_全選択_全解除.Checked = False
        Str2 = ""

        ' The select-all checkbox is enabled only when at least one record is listed.
        If DGV_登録済み一覧.Rows.Count > 0 Then Check_全選択_全解除.Enabled = True

        ' EndFG stays False unless Bt_反映 completes, so closing the form any other way reports no
        ' selection.
        EndFG = False

        Str2 = ""


    End Sub

    Private Sub Check_全選択_全解除_CheckedChanged(sender As Object, e As EventArgs) Handles Check_全選択_全解除.CheckedChanged
        Dim I As Integer

        ' When Str2 is "Check", the change was made by CellValueChanged to keep the checkbox in
        ' step with the rows. Only a user click copies the state to every row, and "All" keeps
        ' CellValueChanged quiet while that happens.
        If Str2 <> "Check" Then
            FLG = Check_全選択_全解除.Checked
            Str2 = "All"
            For I = 0 To DGV_登録済み一覧.Rows.Count - 1
                DGV_登録済み一覧.Rows(I).Cells(0).Value = FLG
            Next
            Str2 = ""
        End If

    End Sub

    Private Sub DGV_登録済み一覧_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DGV_登録済み一覧.CurrentCellDirtyStateChanged
        'チェックボックス選択時に入力が確定する
        If DGV_登録済み一覧.CurrentCellAddress.X = 0 Then
            ' A checkbox cell raises CellValueChanged only after it is committed, so committing
            ' here applies each tick at once.
            If DGV_登録済み一覧.IsCurrentCellDirty = False Then Exit Sub
            DGV_登録済み一覧.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub


    Private Sub DGV_登録済み一覧_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_登録済み一覧.CellValueChanged
        Dim I As Integer

        'チェックボックスの動き
        'データがない場合は動かさない
        If DGV_登録済み一覧.Rows.Count = 0 Then Exit Sub
        'ロード中は動かさない
        If Str2 = "Start" Then Exit Sub
        '一括操作中は動かさない
        If Str2 = "All" Then Exit Sub

        '選択の項目の場合
        If e.ColumnIndex <= 0 Then
            '一括操作中にする
            Str2 = "Check"
            ' A tick turns select-all on only when every row is ticked. For example, ticking the
            ' third of three rows while the other two are already ticked does so. Any untick turns
            ' it off.
            If CBool(DGV_登録済み一覧.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                FLG = True
                '全選択にされたかを確認する
                For I = 0 To DGV_登録済み一覧.Rows.Count - 1
                    FLG = FLG And CBool(DGV_登録済み一覧.Rows(I).Cells(0).Value)
                    If FLG = False Then Exit For
                Next
                If FLG Then Check_全選択_全解除.Checked = True

            Else
                If Check_全選択_全解除.Checked Then Check_全選択_全解除.Checked = False
            End If

            '一括操作終了
            Str2 = ""

        End If

    End Sub

    Private Sub Bt_抜き出し_Click(sender As Object, e As EventArgs) Handles Bt_抜き出し.Click
        Dim I, I2 As Integer

        '指定されたデータがある場合は、その条件を満たしたデータを再表示する

        If DGV_登録済み一覧.Rows.Count = 0 Then
            MsgBox("抜き出せる対象が存在しません", MsgBoxStyle.Exclamation, "【注意】")
            Exit Sub
        End If

        ' TempBox collects the matching records and always keeps one spare empty slot at the end.
        ' M_変数.I counts the matches.
        ReDim TempBox(0)

        M_変数.I = 0
        TempBox(0) = ""

        '名称にしたがい、データを抜き出す
        For I = 0 To UBound(Register)
            '未入力のときは抜ける
            If Register(I) = "" Then Exit For

            ' FlgBox(0) holds the name result and FlgBox(1..5) hold the slot results. It is
            ' re-created for each record, so slots with no operator chosen stay False.
            ReDim FlgBox(5)

            '名称の判定
            TempBox2 = Split(Register(I), ",")
            ' Index 0 of every operator list is the blank item, so a condition applies only when
            ' SelectedIndex is above 0.
            If Combo_条件名称.SelectedIndex > 0 Then _
                FlgBox(0) = TextConditionJudge(TempBox2(0), Text_名称.Text, Combo_条件名称.Text)

            'それ以降の条件を調べる
            For I2 = 1 To 5

                SetCtrl(I2)
                ' A blank numeric field is skipped, so it keeps False and never matches.
                If Combo1.SelectedIndex > 0 Then
                    If Text1.Visible Then _
                        FlgBox(I2) = TextConditionJudge(TempBox2(I2), Text1.Text, Combo1.Text)
                    ' 空欄の数値はどの条件も満たさない
                    If NumUD1.Visible And TempBox2(I2) <> "" Then _
                        FlgBox(I2) = NumericConditionJudge(CDbl(TempBox2(I2)), CDbl(NumUD1.Value), Combo1.Text)
                End If

            Next

            'AND/ORによる判定
            If OP_OR.Checked Then FLG = False
            ' OR starts from False and AND starts from True, and only the conditions with an
            ' operator chosen are combined. With none chosen, AND keeps every record and OR keeps
            ' none. Under AND, if the name is True and slot 2 is False, FLG becomes False and the
            ' loop exits early.
            If OP_AND.Checked Then FLG = True

            For I2 = 0 To UBound(FlgBox)
                FLG2 = False
                If I2 = 0 Then
                    If Combo_条件名称.SelectedIndex > 0 Then FLG2 = True
                ElseIf I2 > 0 Then
                    SetCtrl(I2)
                    If Combo1.SelectedIndex > 0 Then FLG2 = True
                End If

                If FLG2 Then

                    'OR条件の場合
                    If OP_OR.Checked Then
                        FLG = FLG Or FlgBox(I2)

                        'AND条件の場合
                    ElseIf OP_AND.Checked Then
                        FLG = FLG And FlgBox(I2)
                        If FLG = False Then Exit For
                    End If

                End If

            Next I2

            'データを抜き出していた場合、配列に加える
            If FLG Then
                TempBox(M_変数.I) = Register(I)
                M_変数.I += 1
                ReDim Preserve TempBox(M_変数.I)
            End If
        Next I

        '最大値を修正後、データをリスト化する
        If M_変数.I > 0 Then
            ' This drops the spare slot. With no matches, TempBox stays as a single empty string
            ' and the grid is left empty.
            M_変数.I -= 1
            ReDim Preserve TempBox(M_変数.I)
        End If

        '一覧をクリアしてから上記のデータに入れ替える
        DGV_登録済み一覧.Rows.Clear()
        ' The loop stops at the first empty entry, which covers the no-match case.
        For I = 0 To UBound(TempBox)
            '未入力のときは抜ける
            If TempBox(I) = "" Then Exit For
            TempBox2 = Split(TempBox(I), ",")
            With DGV_登録済み一覧
                .Rows.Add()
                M_変数.I = .Rows.Count - 1
                For I2 = 0 To UBound(TempBox2)
                    ' Field I2 goes into column I2+1 because column 0 is the checkbox.
                    .Rows(M_変数.I).Cells(I2 + 1).Value = TempBox2(I2)
                Next
            End With
        Next

        DGV_登録済み一覧.Select()

    End Sub

    ''' <summary>
    ''' Restores the full list from Register and resets every condition input.
    ''' </summary>
    Private Sub Bt_クリア_Click(sender As Object, e As EventArgs) Handles Bt_クリア.Click
        DispRegistryData()
        ClearCtrl()
    End Sub

    Private Sub Bt_反映_Click(sender As Object, e As EventArgs) Handles Bt_反映.Click
        Dim I As Integer

        If DGV_登録済み一覧.Rows.Count = 0 Then
            MsgBox("抜き出せる対象が存在しません", MsgBoxStyle.Exclamation, "【注意】")
            Exit Sub
        End If

        'チェックが含まれる行を調べる
        ReDim TempBox(0)
        M_変数.I = 0
        TempBox(0) = ""

        For I = 0 To DGV_登録済み一覧.Rows.Count - 1
            'チェックが入っている行を抜き出す
            If CBool(DGV_登録済み一覧.Rows(I).Cells(0).Value) Then
                ' Only column 1, the first field of the record, is returned for each ticked row.
                TempBox(M_変数.I) = DGV_登録済み一覧.Rows(I).Cells(1).Value
                M_変数.I += 1
                ReDim Preserve TempBox(M_変数.I)
            End If
        Next

        'チェックされていない場合は抜ける
        If M_変数.I = 0 Then
            MsgBox("抜き出し対象を選択してください", MsgBoxStyle.Exclamation, "【注意】")
            DGV_登録済み一覧.Select()
            Exit Sub
        End If

        '計上した行の数をiに記録
        M_変数.I -= 1
        ' After trimming, UBound(TempBox) is the ticked count minus 1. For example, 2 ticked rows
        ' give TempBox(0..1).
        ReDim Preserve TempBox(M_変数.I)

        '正常終了
        EndFG = True

        '配列の中身を返して終了
        Me.Close()

    End Sub

    Private Sub Text_Enter(sender As Object, e As EventArgs) _
        Handles Text_条件項目1.Enter, Text_条件項目2.Enter, Text_条件項目3.Enter, Text_条件項目4.Enter, Text_条件項目5.Enter,
        Text_名称.Enter
        ' Text1 is pointed at the focused box so its whole text is selected. Code that depends on
        ' a particular slot has to call SetCtrl again afterwards.
        Text1 = sender
        Text1.SelectionStart = 0
        Text1.SelectionLength = Text1.TextLength
    End Sub

    Private Sub NumUD_条件項目_Enter(sender As Object, e As EventArgs) _
        Handles NumUD_条件項目1.Enter, NumUD_条件項目2.Enter, NumUD_条件項目3.Enter, NumUD_条件項目4.Enter, NumUD_条件項目5.Enter
        NumUD1 = sender
        ' Selects from position 0 for a length of Len of the current value, so typing replaces the
        ' number.
        NumUD1.Select(0, Len(NumUD1.Value))
    End Sub
    Public Sub DispRegistryData()
        Dim I, I2 As Integer

        'クリアしてから行を追加
        DGV_登録済み一覧.Rows.Clear()

        ' Listing stops at the first empty entry, so entries after a gap are not shown.
        For I = 0 To UBound(Register)
            '未入力のときは抜ける
            If Register(I) = "" Then Exit For

            TempBox = Split(Register(I), ",")
            With DGV_登録済み一覧
                .Rows.Add()
                M_変数.I = .Rows.Count - 1
                For I2 = 0 To UBound(TempBox)
                    .Rows(M_変数.I).Cells(I2 + 1).Value = TempBox(I2)
                Next
            End With

        Next

    End Sub

    ''' <summary>
    ''' Controls are found by the slot number appended to the name. Grid column No+1 is used because
    ''' column 0 is the checkbox and column 1 is the name.
    ''' </summary>
    Public Sub SetCtrl(No As Integer)

        '使う値を配置
        Cols1 = DGV_登録済み一覧.Columns(No + 1)

        With Panel_下
            Lab1 = .Controls("Lab_条件項目" & No)
            NumUD1 = .Controls("NumUD_条件項目" & No)
            Text1 = .Controls("Text_条件項目" & No)
            Combo1 = .Controls("Combo_条件項目" & No)
        End With

    End Sub
    '配置したコントロールを書き込んだtypeに応じた表示状態に変える
    Public Sub CtrlDispChange(No As Integer, CtrlType As String)

        ' Both inputs are hidden, and then only the one that matches the type prefix is shown. The
        ' operator list is rebuilt, and its item texts must match the Case strings in
        ' TextConditionJudge and NumericConditionJudge.
        Text1.Visible = False
        NumUD1.Visible = False
        Lab1.Visible = True
        Combo1.Visible = True

        Combo1.Items.Clear()

        If CtrlType Like "テキスト*" Then
            Text1.Visible = True
            With Text1
                Select Case CtrlType
                    Case "テキスト（日本語使用可）"
                        .ImeMode = ImeMode.Hiragana
                    Case "テキスト（英数字のみ）"
                        .ImeMode = ImeMode.Disable
                End Select

            End With

            With Combo1.Items
                .Add("")
                .Add("に一致する")
                .Add("を含む")
                .Add("から始まる")
                .Add("で終わる")
                .Add("に一致しない")
                .Add("を含まない")
                .Add("から始まらない")
                .Add("で終わらない")
            End With

        ElseIf CtrlType Like "数値*" Then
            NumUD1.Visible = True
            With NumUD1
                ' Numeric conditions are limited to the range -2000 to 2000.
                .Maximum = 2000
                .Minimum = -2000
                Select Case CtrlType
                    Case "数値（整数のみ）"
                        .DecimalPlaces = 0
                        .Increment = 1
                    Case "数値（小数点込み）"
                        .DecimalPlaces = 1
                        .Increment = 0.1
                End Select

            End With

            With Combo1.Items
                .Add("")
                .Add("より上")
                .Add("以上")
                .Add("に一致する")
                .Add("に一致しない")
                .Add("以下")
                .Add("未満")
            End With

        End If


    End Sub

    ''' <summary>
    ''' Shows the label and operator combo of the slot last chosen by SetCtrl and empties its list.
    ''' </summary>
    Public Sub DispLabAndCombo()
        Lab1.Visible = True
        Combo1.Visible = True
        Combo1.Items.Clear()
    End Sub

    ''' <summary>
    ''' SelectedIndex -1 leaves no operator chosen, so Bt_抜き出し ignores every slot after a clear.
    ''' </summary>
    Public Sub ClearCtrl()
        Dim I As Integer

        '名前以降を全てクリア
        For I = 1 To 5
            SetCtrl(I)
            Text1.Text = ""
            NumUD1.Value = 0
            Combo1.SelectedIndex = -1
        Next

        Combo_条件名称.SelectedIndex = -1
        Text_名称.Text = ""
        Text_名称.Select()

    End Sub
    '文字型条件で、登録データを満たしているか判定する
    Function TextConditionJudge(Taisyou As String, Jouken As String, Hani As String) As Boolean
        ' Like treats characters such as *, ?, # and [ in Jouken as pattern characters. For
        ' example, "を含む" with "AB" matches "xABy". An operator text that is not listed returns
        ' False.
        TextConditionJudge = False

        Select Case Hani
            Case "に一致する"
                If Taisyou = Jouken Then TextConditionJudge = True
            Case "を含む"
                If Taisyou Like "*" & Jouken & "*" Then TextConditionJudge = True
            Case "から始まる"
                If Taisyou Like Jouken & "*" Then TextConditionJudge = True
            Case "で終わる"
                If Taisyou Like "*" & Jouken Then TextConditionJudge = True
            Case "に一致しない"
                If Taisyou <> Jouken Then TextConditionJudge = True
            Case "を含まない"
                ' Comparing the Like result with False inverts the positive cases above.
                If Taisyou Like "*" & Jouken & "*" = False Then TextConditionJudge = True
            Case "から始まらない"
                If Taisyou Like Jouken & "*" = False Then TextConditionJudge = True
            Case "で終わらない"
                If Taisyou Like "*" & Jouken = False Then TextConditionJudge = True
        End Select

    End Function

    '数値型の条件で、登録データを満たしているか判定する
    Function NumericConditionJudge(Taisyou As Double, Jouken As Double, Hani As String) As Boolean
        ' Values are compared as Doubles. An operator text that is not listed returns False.
        NumericConditionJudge = False

        Select Case Hani
            Case "より上"
                If Taisyou > Jouken Then NumericConditionJudge = True
            Case "以上"
                If Taisyou >= Jouken Then NumericConditionJudge = True
            Case "に一致する"
                If Taisyou = Jouken Then NumericConditionJudge = True
            Case "に一致しない"
                If Taisyou <> Jouken Then NumericConditionJudge = True
            Case "以下"
                If Taisyou <= Jouken Then NumericConditionJudge = True
            Case "未満"
                If Taisyou < Jouken Then NumericConditionJudge = True
        End Select

    End Function


End Class
