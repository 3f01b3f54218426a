Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Ultragrid_DataFilter.Form1
        End Sub

    End Class

End Namespace
