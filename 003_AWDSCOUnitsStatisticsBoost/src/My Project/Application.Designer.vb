Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AWDS___CO_Units_Statistics_Boost.form_Main
        End Sub
    End Class
End Namespace
