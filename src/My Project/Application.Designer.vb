Namespace My

    Partial Friend Class MyApplication

        ' The program ends when Form1, the main form, closes.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.White_Theme_Sample.Form1
        End Sub

    End Class

End Namespace
