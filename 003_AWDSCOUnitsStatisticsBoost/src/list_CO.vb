''' <summary>
''' Where each CO's header lies in arm9.bin (USA). The header of id 0 starts at &H15360C and each
''' next id &H220 further on; its three unit pointer tables start at +&HF4, +&H174 and +&H1F4.
''' </summary>
Module list_CO
    ''' <summary>
    ''' Sets CO_Offset to the 0-based file offset of the header of the CO chosen in drop_CO. The
    ''' pair's Value is the CO id, since list positions are not ids.
    ''' </summary>
    Public Sub Load_CO_Offsets()
        form_Main.CO_Offset = &H15360C + &H220 * CInt(DirectCast(form_Main.drop_CO.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub
End Module
