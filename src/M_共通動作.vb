Module M_共通動作

    ''' <summary>
    ''' 保存ダイアログに値を設定して開く
    ''' </summary>
    Public Sub SaveAct()
        With SaveFD
            .Title = "保存先を決めてください"
            .FileName = ""
            .RestoreDirectory = True
            .Filter = "JPEGファイル(*.jpg)|*.jpg|PNGファイル(*.png)|*.png|GIFファイル(*.gif)|*.gif"
            .Filter = .Filter + "|BMPファイル(*.bmp)|*.bmp"
            ' MyFilePath is set only when the user confirms; on cancel it is left empty.
            MyFilePath = ""
            If .ShowDialog() = DialogResult.OK Then MyFilePath = .FileName
        End With
        SaveFD.Dispose()
    End Sub

End Module
