''' <summary>
''' Program-wide state shared by the forms: scratch variables reused between routines, data file
''' paths built from the program's folder, a save dialog, Win32 imports for copying window images,
''' and Excel interop handles.
''' </summary>
Module M_変数

    Public I, J, K As Integer
    Public PosX, PosY As Double
    Public Dbl1 As Double
    Public Str1, Str2 As String
    Public Register() As String
    Public Groups() As String

    Public ExcelPath As String
    Public ExcelData(,) As String

    '組み込み関数とかで使われる奴
    Public MyFilePath, MotoText As String
    Public FLG, EndFG As Boolean
    Public FlgBox() As Boolean
    Public FLG2 As Boolean
    Public TextB() As TextBox
    Public Text1, Text2 As TextBox
    Public NumUD1 As NumericUpDown
    Public Check1, Check2 As CheckBox
    Public Panel1 As Panel
    Public Combo1 As ComboBox
    Public Lab1 As Label
    Public Cols1 As DataGridViewColumn
    Public Ctrl1 As Control
    Public TempBox() As Object
    Public TempBox2() As Object
    Public TempBox3() As Object
    Public OBJ As Object

    Public Pro As System.Diagnostics.Process

    'フォルダ関連
    Public DefoPath As String = Application.StartupPath + "\"
    ''' <summary>
    ''' All data files live in data\ShuffleData under the executable's folder, which the menu form
    ''' creates if it is missing.
    ''' </summary>
    Public DataPath As String = DefoPath + "data\" + "ShuffleData\"
    Public TourokuFile As String = DataPath + "Registration.txt"
    Public JoukenFile As String = DataPath + "Conditions.txt"
    Public GroupFile As String = DataPath + "GroupData.txt"
    ''' <summary>
    ''' Five slots, indices 0 to 4, one for each line of the conditions file.
    ''' </summary>
    Public Condition(4) As String
    Public Types(4) As String

    Public SaveFD As New SaveFileDialog
    Public BMP As Bitmap
    ''' <summary>
    ''' Raster operation code for BitBlt that copies the source pixels unchanged.
    ''' </summary>
    Public Const SRCCOPY As Integer = &HCC0020
    '第3引数(nFlags)は1(PW_CLIENTONLY=タイトルバーを除く)か0(PW_ENTIREWINDOW=タイトルバーを含む)
    '※nFlagsに1を指定した場合、OSがWindows7の場合にEnterキーの1文字が消えます。
    <System.Runtime.InteropServices.DllImport("User32.dll", EntryPoint:="PrintWindow")>
    Public Function PrintWindow(hwnd As IntPtr, hDC As IntPtr, nFlags As Integer) As Boolean
    End Function

    <System.Runtime.InteropServices.DllImport("gdi32.dll", EntryPoint:="BitBlt")>
    Public Function BitBlt(hdcDest As IntPtr, nXDest As Integer, nYDest As Integer, nWidth As Integer, nHeight As Integer, hdcSrc As IntPtr, nXSrc As Integer, nYSrc As Integer, dwRop As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Both stay Nothing until some routine starts Excel or opens a workbook.
    ''' </summary>
    Public xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
    Public objWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
End Module
