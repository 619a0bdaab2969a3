''' <summary>
''' Sets Group_Offset from the chosen drop_group entry's Value; a Value other than 1 or 2 keeps the
''' previous offset.
''' </summary>
Module offsets_groups
    Public Sub Select_Group_Text()
        Select Case CType(form_Main.drop_group.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                form_Main.Group_Offset = &H51660
            Case 2
                form_Main.Group_Offset = &H5BBC4
        End Select
    End Sub
End Module
