Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            LoadTables(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "trs2ll.csv"))
            Me.MainForm = Global.trs2ll.Form1
        End Sub

    End Class

End Namespace
