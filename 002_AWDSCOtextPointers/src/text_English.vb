Module text_English
    Public Sub text_Form()
        form_Main.Text = "AWDS - Text Pointers"
        form_Main.menu_File.Text = "File"
        form_Main.menu_Overlay.Text = "Open overlay.bin"
        form_Main.Load_Title = "Data Loaded"
        form_Main.Save_Title = "Data Saved"
        form_Main.Error_Title = "!!ERROR!!"
        form_Main.Save_Message = "The selected data has been saved!"
        form_Main.Only_Message = "Only the offset has been saved!"
        ' Shown by the error handler when opening the overlay fails, just before the application
        ' exits.
        form_Main.Error_Message = "You have either:" & vbCrLf &
            "- opened the incorrect overlay file." & vbCrLf &
            "- have the overlay opened in another utility." & vbCrLf &
            vbCrLf &
            "The utility will now close."

        ' Each entry is listed by its Description, but its Value is what Select_Group_Text
        ' switches on.
        form_Main.drop_group.Items.Add(New ItemData.ValueDescriptionPair(1, "Group 1"))
        form_Main.drop_group.Items.Add(New ItemData.ValueDescriptionPair(2, "Group 2"))

    End Sub
End Module
