Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AWDS___Map_Header_Editor.form_Main
        End Sub
    End Class
End Namespace
