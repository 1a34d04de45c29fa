Namespace My

    Partial Friend Class MyApplication

        ' 起動時のフォームはメニュー
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ShuffleData.F_メニュー
        End Sub

    End Class

End Namespace
