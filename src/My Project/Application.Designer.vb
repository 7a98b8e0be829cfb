Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._1_2_3_4_10.Form1
        End Sub

    End Class

End Namespace
