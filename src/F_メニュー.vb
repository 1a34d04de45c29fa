''' <summary>
''' Startup menu form. On load it makes sure the data folder and its three text files exist, writing
''' defaults where they are missing. It then reads the registration lines into the shared Register
''' array and the condition lines into Condition. Its buttons hide the menu and open the other forms
''' modally, and the link label opens or copies a web address.
''' </summary>
Public Class F_メニュー
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub F_メニュー_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'フォルダが無ければ作る
        If System.IO.Directory.Exists(DataPath) = False Then
            System.IO.Directory.CreateDirectory(DataPath)
        End If

        'ファイルの存在チェック
        If System.IO.File.Exists(TourokuFile) = False Then
            ' Creates the file with only an empty line, so the reader below, which skips empty
            ' lines, finds no entries.
            Using sw As New System.IO.StreamWriter(TourokuFile, False, System.Text.Encoding.Default)
                sw.WriteLine("")
            End Using
        End If

        If System.IO.File.Exists(JoukenFile) = False Then
            Using sw As New System.IO.StreamWriter(JoukenFile, False, System.Text.Encoding.Default)
                ' Seeds five default condition lines, one for each slot of Condition, each
                ' starting with False.
                sw.WriteLine("False,条件項目1,")
                sw.WriteLine("False,条件項目2,")
                sw.WriteLine("False,条件項目3,")
                sw.WriteLine("False,条件項目4,")
                sw.WriteLine("False,条件項目5,")
            End Using
        End If

        If System.IO.File.Exists(GroupFile) = False Then
            Using sw As New System.IO.StreamWriter(GroupFile, False, System.Text.Encoding.Default)
                sw.WriteLine("")
            End Using
        End If

        ' Register starts as one empty slot so it is never Nothing; if the file has no non-empty
        ' line it stays that way.
        ReDim Register(0)
        Register(0) = ""
        I = 0
        Using sr As New System.IO.StreamReader(TourokuFile, System.Text.Encoding.Default)
            While sr.EndOfStream = False
                Str1 = sr.ReadLine
                If Str1 <> "" Then
                    Register(I) = Str1
                    I += 1
                    ' The array is kept one slot longer than the number of entries read so far,
                    ' ready for the next one.
                    ReDim Preserve Register(I)
                End If
            End While
        End Using
        If I > 0 Then
            I -= 1
            ReDim Preserve Register(I)
        End If

        For n As Integer = 0 To 4
            Condition(n) = ""
        Next
        Using sr As New System.IO.StreamReader(JoukenFile, System.Text.Encoding.Default)
            I = 0
            While sr.EndOfStream = False
                Str1 = sr.ReadLine
                If Str1 <> "" Then
                    Condition(I) = Str1
                    I += 1
                End If
            End While
        End Using

        ' If the file gave no non-empty line, the defaults are restored in memory only; the file
        ' itself is not rewritten.
        If Condition(0) = "" Then
            Condition(0) = "False,条件項目1,"
            Condition(1) = "False,条件項目2,"
            Condition(2) = "False,条件項目3,"
            Condition(3) = "False,条件項目4,"
            Condition(4) = "False,条件項目5,"
        End If


    End Sub

    ''' <summary>
    ''' 入れ替えのみクリック
    ''' </summary>
    Private Sub Bt_入れ替えのみ_Click(sender As Object, e As EventArgs) Handles Bt_入れ替えのみ.Click
        Hide()
        ' ShowDialog blocks until that form closes, and the menu stays hidden meanwhile.
        F_順番のみ.ShowDialog()
    End Sub

    ''' <summary>
    ''' グループ分けクリック
    ''' </summary>
    Private Sub Bt_グループ分け_Click(sender As Object, e As EventArgs) Handles Bt_グループ分け.Click
        Hide()
        F_グループ分け.ShowDialog()
    End Sub

    Private Sub Bt_登録_Click(sender As Object, e As EventArgs) Handles Bt_登録.Click
        Hide()
        F_登録.ShowDialog()
    End Sub


    Private Sub LLab_リンク_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLab_リンク.LinkClicked
        ' Only a click with a button other than the right one opens the address in the system's
        ' default handler.
        If e.Button <> MouseButtons.Right Then
            System.Diagnostics.Process.Start("http://author-blog.example/")
        End If
    End Sub

    Private Sub TSMI_URLをコピー_Click(sender As Object, e As EventArgs) Handles TSMI_URLをコピー.Click
        Clipboard.SetText("http://author-blog.example/")
    End Sub

    '一時メニュー
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Unlike the other buttons, this one leaves the menu visible while its form is open.
        F_登録一覧から入力.ShowDialog()
    End Sub
End Class
