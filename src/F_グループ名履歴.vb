''' <summary>
''' Fills a list view from the shared Groups array, where each entry is one comma-separated record,
''' and lets the user delete or expand a record. Deleting removes the row and its Groups entry,
''' compacts Groups through TempBox3, and rewrites GroupFile. Expanding replaces Groups with the
''' selected row's fields, sets EndFG to True and closes the form. EndFG is set False on load and
''' becomes True only after a successful expand.
''' </summary>
Public Class F_グループ名履歴
    Private Sub F_グループ名履歴_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        With LV_一覧
            .Clear()

            For Col As Integer = 0 To M_変数.J
                .Columns.Add("項目" & Col)
            Next
        End With


        For Row As Integer = 0 To UBound(Groups)
            ' Each record is split on commas, so "A,B,C" gives a row whose item text is A, with
            ' subitems B and C.
            M_変数.TempBox3 = Split(Groups(Row), ",")
            LV_一覧.Items.Add(TempBox3(0))

            M_変数.I = LV_一覧.Items.Count - 1

            For Col As Integer = 1 To UBound(TempBox3)

                LV_一覧.Items(M_変数.I).SubItems.Add(TempBox3(Col))

            Next
        Next

        EndFG = False

    End Sub

    Private Sub Bt_削除_Click(sender As Object, e As EventArgs) Handles Bt_削除.Click

        If LV_一覧.SelectedItems.Count = 0 Then
            MsgBox("対象を選択してください", MsgBoxStyle.Exclamation, "【注意】")
            LV_一覧.Select()
            Exit Sub
        End If

        Str1 = MsgBox("選択したグループ名を削除します。よろしいですか？", vbQuestion + vbYesNo, "【確認】")

        If Str1 = vbNo Then
            Exit Sub
        End If

        ' The rows were added in Groups order and are removed together with their entries, so the
        ' row index also indexes Groups.
        M_変数.I = LV_一覧.SelectedItems(0).Index

        LV_一覧.Items(M_変数.I).Remove()

        ' The blanked entry is skipped by the copy loop below, and TempBox3 is one slot shorter
        ' than Groups. For example, deleting index 1 of three entries leaves TempBox3(0) and
        ' TempBox3(1) holding entries 0 and 2.
        Groups(M_変数.I) = ""

        ReDim TempBox3(UBound(Groups) - 1)

        M_変数.J = 0

        For Idx As Integer = 0 To UBound(Groups)
            If Groups(Idx) <> "" Then
                TempBox3(M_変数.J) = Groups(Idx)
                M_変数.J = M_変数.J + 1
            End If
        Next

        ReDim Groups(UBound(TempBox3))

        ' Passing False overwrites GroupFile rather than appending to it, writing one record per
        ' line in the system default encoding.
        Using WR As New IO.StreamWriter(GroupFile, False, System.Text.Encoding.Default)

            For Idx As Integer = 0 To UBound(Groups)
                Groups(Idx) = TempBox3(Idx)
                WR.WriteLine(Groups(Idx))
            Next

        End Using

    End Sub

    Private Sub Bt_展開_Click(sender As Object, e As EventArgs) Handles Bt_展開.Click

        If LV_一覧.SelectedItems.Count = 0 Then
            MsgBox("対象を選択してください", MsgBoxStyle.Exclamation, "【注意】")
            LV_一覧.Select()
            Exit Sub
        End If

        M_変数.I = LV_一覧.SelectedItems(0).Index

        ' 展開出来ない時に一覧を失わないよう、今の内容を残しておく
        Dim wGroups = Groups
        ReDim Groups(0)

        M_変数.J = 0

        ' SubItems(0) holds the item's own text, so the first field is included. Copying stops at
        ' the first empty text.
        For Idx As Integer = 0 To LV_一覧.Items(M_変数.I).SubItems.Count - 1
            If LV_一覧.Items(M_変数.I).SubItems(Idx).Text = "" Then
                Exit For
            End If
            Groups(M_変数.J) = LV_一覧.Items(M_変数.I).SubItems(Idx).Text
            M_変数.J = M_変数.J + 1
            ' Groups always keeps one spare slot. For fields X, Y followed by an empty text, J
            ' ends at 2, and the trim below cuts Groups down to (0..1).
            ReDim Preserve Groups(M_変数.J)
        Next

        If M_変数.J = 0 Then
            Groups = wGroups
            MsgBox("展開出来る内容が存在しません", MsgBoxStyle.Exclamation, "【注意】")
            LV_一覧.Select()
            Exit Sub
        Else
            M_変数.J = M_変数.J - 1
            ReDim Preserve Groups(M_変数.J)
        End If


        EndFG = True
        Me.Close()

    End Sub
End Class
