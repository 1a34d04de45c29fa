'==========================================================================
' Excel の代わり（スタブ）
' 　この環境には Excel も COM も無いため、ShuffleData が呼ぶメンバーだけを持つ。
' 　シートへ渡された値はセルに格納し、Visible = True でブックを表示する代わりに
' 　1枚目のシートの使用行を、セルをカンマでつないで標準出力へ書き出す。
'==========================================================================

''' <summary>
''' Excel アプリケーション
''' </summary>
Public Class Application

    ''' <summary>
    ''' このスタブの読み込み元フォルダ（目印の EXCEL.EXE が置かれる）
    ''' </summary>
    Public ReadOnly Property Path As String = System.IO.Path.GetDirectoryName(GetType(Application).Assembly.Location)

    Public ReadOnly Property Workbooks As New Workbooks

    ''' <summary>
    ''' 終了する（開いているブックを閉じる）
    ''' </summary>
    Public Sub Quit()
        ' In this stub Quit only empties the workbook list, whereas Excel's Quit closes the Excel
        ' application itself.
        Workbooks.Items.Clear()
    End Sub

    ''' <summary>
    ''' True で各ブックを表示する（1枚目のシートを標準出力へ書き出す）
    ''' </summary>
    Public WriteOnly Property Visible As Boolean
        Set(value As Boolean)
            ' In this stub, setting Visible to True prints the first sheet of each open workbook
            ' to standard output instead of showing the Excel window, and setting it to False does
            ' nothing.
            If value Then
                For Each Book In Workbooks.Items
                    Book.Sheets(1).WriteUsedRows(Console.Out)
                Next
            End If
        End Set
    End Property

End Class

''' <summary>
''' ブックの一覧
''' </summary>
Public Class Workbooks

    Friend ReadOnly Items As New List(Of Workbook)

    ''' <summary>
    ''' 新しいブックを追加する
    ''' </summary>
    Public Function Add() As Workbook
        Add = New Workbook
        Items.Add(Add)
    End Function

End Class

''' <summary>
''' ブック（新規作成時はシート1枚）
''' </summary>
Public Class Workbook

    Private ReadOnly SheetList As New List(Of Worksheet) From {New Worksheet}

    ''' <summary>
    ''' シート（番号は1から）
    ''' </summary>
    Public ReadOnly Property Sheets(Index As Integer) As Worksheet
        Get
            Return SheetList(Index - 1)
        End Get
    End Property

End Class

''' <summary>
''' シート
''' </summary>
Public Class Worksheet

    ' 値を格納したセル（行・列は1から）
    Private ReadOnly Cells As New Dictionary(Of (Row As Integer, Col As Integer), Object)

    ''' <summary>
    ''' "A1:B3" 形式で指定した範囲。代入すると範囲の各セルに値を格納する
    ''' </summary>
    Public Property Range(Cell1 As String) As Object
        Get
            Return New Range(Me, Cell1)
        End Get
        Set(value As Object)
            Dim Target As New Range(Me, Cell1)
            Target.Value = value
        End Set
    End Property

    ''' <summary>
    ''' セルに値を格納する
    ''' </summary>
    Friend Sub SetCell(Row As Integer, Col As Integer, Value As Object)
        Cells((Row, Col)) = Value
    End Sub

    ''' <summary>
    ''' 値を格納したセルを含む範囲の各行を、セルをカンマでつないで書き出す
    ''' </summary>
    Friend Sub WriteUsedRows(Out As System.IO.TextWriter)
        If Cells.Count = 0 Then Exit Sub
        Dim FirstCol = Cells.Keys.Min(Function(c) c.Col), LastCol = Cells.Keys.Max(Function(c) c.Col)
        For Row As Integer = Cells.Keys.Min(Function(c) c.Row) To Cells.Keys.Max(Function(c) c.Row)
            Dim Line As New List(Of String)
            For Col As Integer = FirstCol To LastCol
                Dim Value As Object = Nothing
                Cells.TryGetValue((Row, Col), Value)
                Line.Add(If(Value Is Nothing, "", Value.ToString()))
            Next
            Out.WriteLine(String.Join(",", Line))
        Next
    End Sub

End Class

''' <summary>
''' セル範囲
''' </summary>
Public Class Range

    Private ReadOnly Sheet As Worksheet
    Private Top, Left, Bottom, Right As Integer

    Friend Sub New(Sheet As Worksheet, Address As String)
        Me.Sheet = Sheet
        Dim Corners = Address.Split(":"c)
        ParseCell(Corners(0), Top, Left)
        ParseCell(Corners(Corners.Length - 1), Bottom, Right)
    End Sub

    ''' <summary>
    ''' 2次元配列の値を、範囲の左上から順に各セルへ格納する
    ''' </summary>
    Public WriteOnly Property Value As Object
        Set(value As Object)
            Dim Values As Array = value
            ' Array values beyond the range are dropped, and range cells beyond the array stay
            ' empty here, unlike Excel, which fills them with #N/A.
            For Row As Integer = 0 To Math.Min(Bottom - Top, Values.GetLength(0) - 1)
                For Col As Integer = 0 To Math.Min(Right - Left, Values.GetLength(1) - 1)
                    Sheet.SetCell(Top + Row, Left + Col, Values.GetValue(Values.GetLowerBound(0) + Row, Values.GetLowerBound(1) + Col))
                Next
            Next
        End Set
    End Property

    ' "B12" を行 12・列 2 にする
    Private Shared Sub ParseCell(Cell As String, ByRef Row As Integer, ByRef Col As Integer)
        Col = 0
        Dim N As Integer = 0
        While Char.IsLetter(Cell(N))
            Col = Col * 26 + (AscW(Char.ToUpperInvariant(Cell(N))) - AscW("A"c) + 1)
            N += 1
        End While
        Row = CInt(Cell.Substring(N))
    End Sub

End Class
