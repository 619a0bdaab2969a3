Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AWDS___CO_text_Pointers.form_Main
        End Sub
    End Class
End Namespace
