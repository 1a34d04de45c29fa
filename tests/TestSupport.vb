'==========================================================================
' 試験の補助：フォームを STA スレッドで動かし、データを一時フォルダへ向け、
' 　モーダル画面とメッセージには Timer から答える
'==========================================================================
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Modal screens block the test thread inside their own message loop, so answers are queued
''' WinForms timers whose ticks run within that loop and act on the screen once it is shown.
''' </summary>
Friend Module 試験補助

    ' 答えを待つ画面（先頭から順に答える）
    Private ReadOnly 応答待ち As New List(Of Timer)
    ' 表示されたメッセージの本文
    Friend ReadOnly 表示メッセージ As New List(Of String)
    ' 非公開のメンバーを探す
    Private Const 非公開 = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    ' 条件項目1は文字（色）、2は整数（数）の条件設定
    Friend Const 色と数 As String = "True,色,テキスト（日本語使用可）" & vbCrLf & "True,数,数値（整数のみ）" & vbCrLf &
        "False,条件項目3," & vbCrLf & "False,条件項目4," & vbCrLf & "False,条件項目5," & vbCrLf

    ''' <summary>
    ''' データを新しい一時フォルダへ向け、本体を STA スレッドで実行する
    ''' </summary>
    Friend Sub 実行(本体 As Action, Optional 登録 As String = Nothing, Optional 条件 As String = Nothing, Optional グループ As String = Nothing)
        ' File names are concatenated onto DataPath, so it must end with the separator; a random
        ' folder per run keeps these shared paths from carrying data between tests.
        DataPath = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "\"
        TourokuFile = DataPath & "Registration.txt"
        JoukenFile = DataPath & "Conditions.txt"
        GroupFile = DataPath & "GroupData.txt"
        Directory.CreateDirectory(DataPath)
        ' A Nothing argument leaves that file absent, so startup creates it, as the menu startup
        ' test checks for the condition defaults.
        If 登録 IsNot Nothing Then File.WriteAllText(TourokuFile, 登録, Text.Encoding.Default)
        If 条件 IsNot Nothing Then File.WriteAllText(JoukenFile, 条件, Text.Encoding.Default)
        If グループ IsNot Nothing Then File.WriteAllText(GroupFile, グループ, Text.Encoding.Default)
        応答待ち.Clear()
        表示メッセージ.Clear()
        ' Captured on the STA thread and rethrown on the test thread after Join.
        Dim 例外 As Exception = Nothing
        Dim スレッド As New Threading.Thread(
            Sub()
                Try
                    本体()
                Catch ex As Exception
                    例外 = ex
                End Try
            End Sub)
        スレッド.SetApartmentState(Threading.ApartmentState.STA)
        ' 答えの無いモーダル画面で止まったままにしない
        スレッド.IsBackground = True
        スレッド.Start()
        ' A thread stuck on an unanswered modal is abandoned after 20 seconds; being a background
        ' thread, it does not keep the process alive.
        If Not スレッド.Join(20000) Then Throw New TimeoutException("画面が閉じられないまま")
        ' ExceptionDispatchInfo rethrows with the original stack trace, so the assertion failure
        ' points into the test body.
        If 例外 IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(例外).Throw()
    End Sub

    ''' <summary>
    ''' メニューを起動時と同じく表示する（既定のインスタンス）
    ''' </summary>
    Friend Function メニュー() As F_メニュー
        メニュー = ShuffleData.My.MyProject.Forms.F_メニュー
        メニュー.Show()
    End Function

    ''' <summary>
    ''' 次に開く画面（フォーム名か型名）が表示されたら操作を行う
    ''' </summary>
    Friend Sub 応答(Of T As Form)(画面名 As String, 操作 As Action(Of T))
        ' Polls every 50 ms until the screen appears.
        Dim タイマー As New Timer With {.Interval = 50}
        AddHandler タイマー.Tick,
            Sub()
                ' Only the timer at the head of the queue acts, so pending answers are used in the
                ' order they were registered.
                If 応答待ち(0) IsNot タイマー Then Exit Sub
                ' The last visible form with a matching name or type name is taken, which is the
                ' most recently opened match.
                Dim 画面 = Application.OpenForms.Cast(Of Form).LastOrDefault(
                    Function(f) f.Visible AndAlso (f.Name = 画面名 OrElse f.GetType().Name = 画面名))
                If 画面 Is Nothing Then Exit Sub
                タイマー.Stop()
                応答待ち.RemoveAt(0)
                操作(画面)
            End Sub
        応答待ち.Add(タイマー)
        タイマー.Start()
    End Sub

    ''' <summary>
    ''' 次のメッセージに答える（本文を記録する）
    ''' </summary>
    Friend Sub メッセージ応答(Optional 答え As DialogResult = DialogResult.OK)
        応答(Of Form)("MessageBoxForm",
            Sub(f)
                表示メッセージ.Add(f.GetType().GetField("msgbox_text", 非公開).GetValue(f))
                ' Setting DialogResult on the modal message box closes it and makes the call
                ' return this answer; its text is read from a private field.
                f.DialogResult = 答え
            End Sub)
    End Sub

    ''' <summary>
    ''' 次の保存ダイアログでファイル名を入れて保存を押す（ファイルが無ければ取消を押す）
    ''' </summary>
    Friend Sub 保存応答(ファイル As String)
        応答(Of Form)("DialogForm",
            Sub(f)
                ' The save dialog's controls are private fields of the FileDialog object SaveFD,
                ' not of the shown form, so they are read by reflection on FileDialog.
                Dim 項目 = Function(名前 As String) GetType(FileDialog).GetField(名前, 非公開).GetValue(SaveFD)
                If ファイル Is Nothing Then
                    CType(項目("cancelButton"), Button).PerformClick()
                    Exit Sub
                End If
                CType(項目("fileNameComboBox"), ComboBox).Text = ファイル
                CType(項目("openSaveButton"), Button).PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' 次の表示選択で選択肢を選んで決定する
    ''' </summary>
    Friend Sub 表示選択応答(選択肢 As String)
        応答(Of F_表示選択)("F_表示選択",
            Sub(f)
                ' The choice is looked up among the form's direct controls by name, such as OP_両方.
                CType(f.Controls(選択肢), RadioButton).Checked = True
                f.Bt_決定.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' 非公開のイベント処理を呼ぶ
    ''' </summary>
    Friend Sub 処理呼出(画面 As Form, 名前 As String, ParamArray 引数() As Object)
        画面.GetType().GetMethod(名前, 非公開).Invoke(画面, 引数)
    End Sub

    ''' <summary>
    ''' メニューのボタンで画面を開き、表示されたら操作してから閉じる
    ''' </summary>
    Friend Sub メニューから開く(Of T As Form)(ボタン名 As String, 操作 As Action(Of T))
        応答(Of T)(GetType(T).Name,
            Sub(f)
                操作(f)
                ' Closing ends the modal call, so the menu button click below returns.
                f.Close()
            End Sub)
        ボタン(メニュー(), ボタン名).PerformClick()
    End Sub

    ''' <summary>
    ''' 画面上のボタンを名前で探す
    ''' </summary>
    Friend Function ボタン(画面 As Control, 名前 As String) As Button
        ' Single throws unless exactly one control anywhere under the screen has the name, so both
        ' a misspelt name and a duplicate fail.
        Return 画面.Controls.Find(名前, True).Single()
    End Function

    ''' <summary>
    ''' 画像として取得で保存した画像の幅と、パネルの全ての行が入る高さを確かめる
    ''' （開くのは別のプログラムで、Mono では開けない）。保存したファイルを返す
    ''' </summary>
    Friend Function 画像として取得を確かめる(画面 As Form, パネル As Panel, 幅 As Integer) As String
        Dim ファイル = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".png")
        ' Taken before capturing: the image height must be at least the lowest row's bottom, so
        ' every row is in the picture.
        Dim 最下行 = パネル.Controls.OfType(Of TextBox).Max(Function(c) c.Bottom)
        保存応答(ファイル)
        ' The image file is written before opening it fails, and that failure must be a
        ' Win32Exception.
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() ボタン(画面, "Bt_キャプチャ").PerformClick()))
        Using 画像 As New Bitmap(ファイル)
            Assert.Equal(幅, 画像.Width)
            Assert.InRange(画像.Height, 最下行, Integer.MaxValue)
        End Using
        ' Returned so the caller can delete the file and check that a cancelled save does not
        ' recreate it.
        Return ファイル
    End Function

    ''' <summary>
    ''' 標準出力への書き出しを取り込む
    ''' </summary>
    Friend Function 標準出力(本体 As Action) As String
        Dim 元 = Console.Out
        Dim 書込 As New StringWriter
        Console.SetOut(書込)
        Try
            本体()
        Finally
            ' Restored in Finally so a failing body does not leave Console redirected for later
            ' tests.
            Console.SetOut(元)
        End Try
        Return 書込.ToString()
    End Function

End Module
