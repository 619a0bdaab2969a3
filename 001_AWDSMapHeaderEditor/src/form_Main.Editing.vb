' Keeps the per-map header arrays in step with the form's controls, always writing into the entry
' at index Map_Selected. Each dropdown handler copies the chosen pair's Value into one field as a
' byte. Text boxes are guarded in two steps. KeyPress drops any typed character outside a decimal
' or hexadecimal set. TextChanged then parses the text into the field's type, stores 0 for an
' empty box and puts back the stored value when parsing fails. Because the dropdown and
' TextChanged handlers also fire when code changes a control, Map_Selected must point at the map
' being shown before the controls are filled, or the values land in another map's entry.
Partial Public Class form_Main
    Inherits Form

#Region "Drop Selected"
    ''' <summary>
    ''' Runs when the user picks an item and also when code sets SelectedIndex or SelectedItem.
    ''' Loading a map into this dropdown therefore rewrites CO_P1 at whatever index Map_Selected
    ''' holds at that moment. The handler reads no other control and checks no other slot, so two
    ''' slots may end up holding the same value.
    ''' </summary>
    Private Sub drop_CO1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_CO1.SelectedIndexChanged
        ' Every item in the list must be an ItemData.ValueDescriptionPair, and an item must be
        ' selected when this runs. CByte narrows Value to a byte, so Value must lie in 0 to 255
        ' for the stored byte to equal it; a pair whose Value is 3 stores 3.
        CO_P1(Map_Selected) = CByte(CType(drop_CO1.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_CO2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_CO2.SelectedIndexChanged
        ' The byte goes into CO_P2 for the current map only, and the other three CO slots keep
        ' what they held.
        CO_P2(Map_Selected) = CByte(CType(drop_CO2.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_CO3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_CO3.SelectedIndexChanged
        CO_P3(Map_Selected) = CByte(CType(drop_CO3.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_CO4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_CO4.SelectedIndexChanged
        CO_P4(Map_Selected) = CByte(CType(drop_CO4.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    ''' <summary>
    ''' Choosing a partner writes Partner_P1 alone and leaves CO_P1 as it was, so nothing here ties
    ''' the two choices together.
    ''' </summary>
    Private Sub drop_Partner1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Partner1.SelectedIndexChanged
        Partner_P1(Map_Selected) = CByte(CType(drop_Partner1.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Partner2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Partner2.SelectedIndexChanged
        Partner_P2(Map_Selected) = CByte(CType(drop_Partner2.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Partner3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Partner3.SelectedIndexChanged
        Partner_P3(Map_Selected) = CByte(CType(drop_Partner3.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Partner4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Partner4.SelectedIndexChanged
        Partner_P4(Map_Selected) = CByte(CType(drop_Partner4.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    ''' <summary>
    ''' Colors are not compared with the other three slots, so after this runs two slots can hold
    ''' the same color value.
    ''' </summary>
    Private Sub drop_Color1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Color1.SelectedIndexChanged
        Color_P1(Map_Selected) = CByte(CType(drop_Color1.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Color2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Color2.SelectedIndexChanged
        Color_P2(Map_Selected) = CByte(CType(drop_Color2.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Color3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Color3.SelectedIndexChanged
        Color_P3(Map_Selected) = CByte(CType(drop_Color3.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Color4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Color4.SelectedIndexChanged
        Color_P4(Map_Selected) = CByte(CType(drop_Color4.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    ''' <summary>
    ''' Team_P1 is written on its own. Which players share a team follows only from the values
    ''' stored across the four Team arrays.
    ''' </summary>
    Private Sub drop_Team1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Team1.SelectedIndexChanged
        Team_P1(Map_Selected) = CByte(CType(drop_Team1.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Team2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Team2.SelectedIndexChanged
        Team_P2(Map_Selected) = CByte(CType(drop_Team2.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Team3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Team3.SelectedIndexChanged
        Team_P3(Map_Selected) = CByte(CType(drop_Team3.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Team4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Team4.SelectedIndexChanged
        Team_P4(Map_Selected) = CByte(CType(drop_Team4.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Category.SelectedIndexChanged
        Category(Map_Selected) = CByte(CType(drop_Category.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    ''' <summary>
    ''' Only the player count is written. The per-slot dropdowns above are not cleared here, so
    ''' slots past the new count keep their earlier values.
    ''' </summary>
    Private Sub drop_Players_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Players.SelectedIndexChanged
        Players(Map_Selected) = CByte(CType(drop_Players.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Terrain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Terrain.SelectedIndexChanged
        Terrain(Map_Selected) = CByte(CType(drop_Terrain.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Edge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Edge.SelectedIndexChanged
        Edge(Map_Selected) = CByte(CType(drop_Edge.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    Private Sub drop_Weather_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Weather.SelectedIndexChanged
        Weather(Map_Selected) = CByte(CType(drop_Weather.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub

    ''' <summary>
    ''' Like every dropdown handler in this region, this stores whatever Value the chosen pair
    ''' carries, with no check of its own on which bytes are allowed.
    ''' </summary>
    Private Sub drop_Fog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_Fog.SelectedIndexChanged
        Fog(Map_Selected) = CByte(CType(drop_Fog.SelectedItem, ItemData.ValueDescriptionPair).Value)
    End Sub
#End Region

#Region "KeyPress (box_Name_KeyPress Sub)"
    ''' <summary>
    ''' Decimal filter for the map ID box. Setting Handled to True stops the character before it
    ''' reaches the text, so TextChanged never sees it. Backspace is let through so digits can still
    ''' be deleted. Char.ToUpper has no effect on digits, so here the test is a plain digit check.
    ''' </summary>
    Private Sub box_Name_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Name.KeyPress
        Dim lsKeyAllowed = "0123456789"
        ' Typing 7 passes. Typing x or a minus sign fails the Contains test and is not backspace,
        ' so it is swallowed with a beep.
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Top_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Top.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Digits only. The Byte limit of 255 is not checked on a key press but later, by Byte.TryParse
    ''' in box_Deployed_TextChanged.
    ''' </summary>
    Private Sub box_Deployed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Deployed.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_AI_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_AI.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Digits only. The range limit of the Short field comes later, from Short.TryParse in
    ''' box_Speed_NC_TextChanged.
    ''' </summary>
    Private Sub box_Speed_NC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Speed_NC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Speed_HC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Speed_HC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Hexadecimal filter. The key is upper-cased before the lookup, so lowercase letters a to f
    ''' pass: f is checked as F and accepted, while g becomes G and is refused with a beep. The
    ''' parsers in the TextChanged handlers accept either case.
    ''' </summary>
    Private Sub box_MapNC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_MapNC.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_MapHC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_MapHC.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_UnitNC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_UnitNC.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_UnitHC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_UnitHC.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog1.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog2.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog3.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog4.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_List_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_List.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' The overlay boxes take the same hex set as the plain offset boxes. This handler only filters
    ''' keys and stores nothing.
    ''' </summary>
    Private Sub box_MapNC_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_MapNC_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_MapHC_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_MapHC_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_UnitNC_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_UnitNC_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_UnitHC_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_UnitHC_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog1_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog1_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog2_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog2_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog3_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog3_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Dialog4_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Dialog4_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_List_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_List_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Decimal set, matching the base-10 Short.TryParse in box_Day_NC_TextChanged. A hex letter
    ''' would be refused there anyway, but this stops it on the key press.
    ''' </summary>
    Private Sub box_Day_NC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Day_NC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Day_HC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Day_HC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Capt_NC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Capt_NC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Capt_HC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Capt_HC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Time_NC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Time_NC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Hex set, although box_Name is decimal. box_Name_RAM_TextChanged reads this text as base 16
    ''' into MapName, so typing 10 here stores 16.
    ''' </summary>
    Private Sub box_Name_RAM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Name_RAM.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Name_Overlay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Name_Overlay.KeyPress
        Dim lsKeyAllowed = "0123456789ABCDEF"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Decimal set. Typed digits can still go past the Byte limit, which Byte.TryParse in
    ''' box_Time_HC_TextChanged refuses.
    ''' </summary>
    Private Sub box_Time_HC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles box_Time_HC.KeyPress
        Dim lsKeyAllowed = "0123456789"
        If (Not lsKeyAllowed.Contains(Char.ToUpper(e.KeyChar))) AndAlso (e.KeyChar <> vbBack) Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub
#End Region

#Region "Changed"
    ''' <summary>
    ''' This runs on every keystroke and whenever code sets Text, so the map entry is rewritten
    ''' after each digit. Typing 123 stores 1, then 12, then 123. KeyPress checks only typed keys,
    ''' so text set by code or pasted arrives here unchecked. Text that does not parse into the
    ''' field's type is refused: the box shows the stored value again, as in every handler below.
    ''' </summary>
    Private Sub box_Name_TextChanged(sender As Object, e As EventArgs) Handles box_Name.TextChanged
        ' An emptied box stores 0 but stays blank, so deleting every digit leaves MapID at 0
        ' without showing it.
        If String.IsNullOrEmpty(box_Name.Text) Then
            MapID(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Name.Text, Nothing) Then
            ' Putting the stored value back raises TextChanged again. That nested call parses the
            ' restored text and stores the same value, so the handler runs only once more.
            box_Name.Text = MapID(Map_Selected)
        Else
            ' CShort accepts 0 to 32767 from a digit-only box. A digit that pushes past that, as
            ' in 40000, is refused above. Leading zeros are not kept: 007 stores 7.
            MapID(Map_Selected) = CShort(box_Name.Text)
        End If
    End Sub

    Private Sub box_Top_TextChanged(sender As Object, e As EventArgs) Handles box_Top.TextChanged
        If String.IsNullOrEmpty(box_Top.Text) Then
            TopMap(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Top.Text, Nothing) Then
            box_Top.Text = TopMap(Map_Selected)
        Else
            ' Short.TryParse with default styles also accepts a leading sign, so text set by code
            ' as -3 stores -3 here. Only the KeyPress filter keeps a minus out of typed input.
            TopMap(Map_Selected) = CShort(box_Top.Text)
        End If
    End Sub

    Private Sub box_Deployed_TextChanged(sender As Object, e As EventArgs) Handles box_Deployed.TextChanged
        If String.IsNullOrEmpty(box_Deployed.Text) Then
            Deployed(Map_Selected) = 0
        ElseIf Not Byte.TryParse(box_Deployed.Text, Nothing) Then
            ' Byte.TryParse rejects a sign, so -3 set by code is replaced by the stored value
            ' instead of being stored.
            box_Deployed.Text = Deployed(Map_Selected)
        Else
            ' The Byte range is 0 to 255. 25 is stored, but a third digit giving 256 or more is
            ' refused.
            Deployed(Map_Selected) = CByte(box_Deployed.Text)
        End If
    End Sub

    Private Sub box_AI_TextChanged(sender As Object, e As EventArgs) Handles box_AI.TextChanged
        If String.IsNullOrEmpty(box_AI.Text) Then
            ' A blank box means 0 for Build_AI, as it does for every field in this region.
            Build_AI(Map_Selected) = 0
        ElseIf Not Byte.TryParse(box_AI.Text, Nothing) Then
            box_AI.Text = Build_AI(Map_Selected)
        Else
            Build_AI(Map_Selected) = CByte(box_AI.Text)
        End If
    End Sub

    ''' <summary>
    ''' Speed_NC and Speed_HC are edited from separate boxes, so changing one never touches the
    ''' other.
    ''' </summary>
    Private Sub box_Speed_NC_TextChanged(sender As Object, e As EventArgs) Handles box_Speed_NC.TextChanged
        If String.IsNullOrEmpty(box_Speed_NC.Text) Then
            Speed_NC(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Speed_NC.Text, Nothing) Then
            box_Speed_NC.Text = Speed_NC(Map_Selected)
        Else
            Speed_NC(Map_Selected) = CShort(box_Speed_NC.Text)
        End If
    End Sub

    Private Sub box_Speed_HC_TextChanged(sender As Object, e As EventArgs) Handles box_Speed_HC.TextChanged
        If String.IsNullOrEmpty(box_Speed_HC.Text) Then
            Speed_HC(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Speed_HC.Text, Nothing) Then
            box_Speed_HC.Text = Speed_HC(Map_Selected)
        Else
            Speed_HC(Map_Selected) = CShort(box_Speed_HC.Text)
        End If
    End Sub

    Private Sub box_MapNC_TextChanged(sender As Object, e As EventArgs) Handles box_MapNC.TextChanged
        If String.IsNullOrEmpty(box_MapNC.Text) Then
            ' An empty offset box stores 0. The box itself stays blank rather than showing 0.
            Map_Offset_NC(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_MapNC.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            ' Hex writes uppercase digits with no leading zeros, and a negative value comes out as
            ' all eight two's-complement digits. So 6656 shows as 1A00 and -1 as FFFFFFFF. Both
            ' parse back to the same Int32, so the nested TextChanged this triggers stores the
            ' same value. Typing 00FF stores 255, and the box would show FF if that value were
            ' ever restored.
            box_MapNC.Text = Hex(Map_Offset_NC(Map_Selected))
        Else
            ' This parses base 16 into a signed Int32, so 1A00 gives 6656 and up to eight digits
            ' fit. From 80000000 upward the result comes back negative instead of failing:
            ' 80000000 gives -2147483648 and FFFFFFFF gives -1. A ninth significant digit is
            ' refused.
            Map_Offset_NC(Map_Selected) = Convert.ToInt32(box_MapNC.Text, 16)
        End If
    End Sub

    Private Sub box_MapHC_TextChanged(sender As Object, e As EventArgs) Handles box_MapHC.TextChanged
        If String.IsNullOrEmpty(box_MapHC.Text) Then
            Map_Offset_HC(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_MapHC.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_MapHC.Text = Hex(Map_Offset_HC(Map_Selected))
        Else
            ' Lowercase text such as 1a00 passes both the TryParse check and Convert.ToInt32 with
            ' base 16, and both give 6656.
            Map_Offset_HC(Map_Selected) = Convert.ToInt32(box_MapHC.Text, 16)
        End If
    End Sub

    Private Sub box_UnitNC_TextChanged(sender As Object, e As EventArgs) Handles box_UnitNC.TextChanged
        If String.IsNullOrEmpty(box_UnitNC.Text) Then
            Unit_Offset_NC(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_UnitNC.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_UnitNC.Text = Hex(Unit_Offset_NC(Map_Selected))
        Else
            ' Unit offsets follow the same signed hex rule as the map offsets, each stored in its
            ' own NC or HC array.
            Unit_Offset_NC(Map_Selected) = Convert.ToInt32(box_UnitNC.Text, 16)
        End If
    End Sub

    Private Sub box_UnitHC_TextChanged(sender As Object, e As EventArgs) Handles box_UnitHC.TextChanged
        If String.IsNullOrEmpty(box_UnitHC.Text) Then
            Unit_Offset_HC(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_UnitHC.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_UnitHC.Text = Hex(Unit_Offset_HC(Map_Selected))
        Else
            Unit_Offset_HC(Map_Selected) = Convert.ToInt32(box_UnitHC.Text, 16)
        End If
    End Sub

    ''' <summary>
    ''' The four dialog fields each have their own box and array, so a value typed here reaches
    ''' Dialog_1 only.
    ''' </summary>
    Private Sub box_Dialog1_TextChanged(sender As Object, e As EventArgs) Handles box_Dialog1.TextChanged
        If String.IsNullOrEmpty(box_Dialog1.Text) Then
            Dialog_1(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_Dialog1.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_Dialog1.Text = Hex(Dialog_1(Map_Selected))
        Else
            Dialog_1(Map_Selected) = Convert.ToInt32(box_Dialog1.Text, 16)
        End If
    End Sub

    Private Sub box_Dialog2_TextChanged(sender As Object, e As EventArgs) Handles box_Dialog2.TextChanged
        If String.IsNullOrEmpty(box_Dialog2.Text) Then
            Dialog_2(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_Dialog2.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_Dialog2.Text = Hex(Dialog_2(Map_Selected))
        Else
            Dialog_2(Map_Selected) = Convert.ToInt32(box_Dialog2.Text, 16)
        End If
    End Sub

    Private Sub box_Dialog3_TextChanged(sender As Object, e As EventArgs) Handles box_Dialog3.TextChanged
        If String.IsNullOrEmpty(box_Dialog3.Text) Then
            Dialog_3(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_Dialog3.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_Dialog3.Text = Hex(Dialog_3(Map_Selected))
        Else
            Dialog_3(Map_Selected) = Convert.ToInt32(box_Dialog3.Text, 16)
        End If
    End Sub

    Private Sub box_Dialog4_TextChanged(sender As Object, e As EventArgs) Handles box_Dialog4.TextChanged
        If String.IsNullOrEmpty(box_Dialog4.Text) Then
            Dialog_4(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_Dialog4.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            box_Dialog4.Text = Hex(Dialog_4(Map_Selected))
        Else
            Dialog_4(Map_Selected) = Convert.ToInt32(box_Dialog4.Text, 16)
        End If
    End Sub

    Private Sub box_List_TextChanged(sender As Object, e As EventArgs) Handles box_List.TextChanged
        If String.IsNullOrEmpty(box_List.Text) Then
            CO_List(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_List.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            ' Restoring shows CO_List in hex, so a stored 4096 comes back as 1000.
            box_List.Text = Hex(CO_List(Map_Selected))
        Else
            CO_List(Map_Selected) = Convert.ToInt32(box_List.Text, 16)
        End If
    End Sub

    Private Sub box_Day_NC_TextChanged(sender As Object, e As EventArgs) Handles box_Day_NC.TextChanged
        If String.IsNullOrEmpty(box_Day_NC.Text) Then
            Day_NC(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Day_NC.Text, Nothing) Then
            ' The restored text is the decimal form of the stored Short. If a fifth digit makes
            ' 40000, the 4000 stored after the fourth digit is put back.
            box_Day_NC.Text = Day_NC(Map_Selected)
        Else
            ' Days are Short, so the limit is 32767 and a larger number is refused.
            Day_NC(Map_Selected) = CShort(box_Day_NC.Text)
        End If
    End Sub

    Private Sub box_Day_HC_TextChanged(sender As Object, e As EventArgs) Handles box_Day_HC.TextChanged
        If String.IsNullOrEmpty(box_Day_HC.Text) Then
            Day_HC(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Day_HC.Text, Nothing) Then
            box_Day_HC.Text = Day_HC(Map_Selected)
        Else
            Day_HC(Map_Selected) = CShort(box_Day_HC.Text)
        End If
    End Sub

    Private Sub box_Capt_NC_TextChanged(sender As Object, e As EventArgs) Handles box_Capt_NC.TextChanged
        If String.IsNullOrEmpty(box_Capt_NC.Text) Then
            Capt_NC(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Capt_NC.Text, Nothing) Then
            box_Capt_NC.Text = Capt_NC(Map_Selected)
        Else
            ' Capture counts share the Short range of the day fields, and the NC and HC values are
            ' stored separately.
            Capt_NC(Map_Selected) = CShort(box_Capt_NC.Text)
        End If
    End Sub

    Private Sub box_Capt_HC_TextChanged(sender As Object, e As EventArgs) Handles box_Capt_HC.TextChanged
        If String.IsNullOrEmpty(box_Capt_HC.Text) Then
            Capt_HC(Map_Selected) = 0
        ElseIf Not Short.TryParse(box_Capt_HC.Text, Nothing) Then
            box_Capt_HC.Text = Capt_HC(Map_Selected)
        Else
            Capt_HC(Map_Selected) = CShort(box_Capt_HC.Text)
        End If
    End Sub

    Private Sub box_Time_NC_TextChanged(sender As Object, e As EventArgs) Handles box_Time_NC.TextChanged
        If String.IsNullOrEmpty(box_Time_NC.Text) Then
            Time_NC(Map_Selected) = 0
        ElseIf Not Byte.TryParse(box_Time_NC.Text, Nothing) Then
            ' If 25 was stored and a third digit makes 256, the box shows 25 again, dropping the
            ' last typed digit.
            box_Time_NC.Text = Time_NC(Map_Selected)
        Else
            ' Times are stored as Byte while days and captures use Short, so this box holds at
            ' most 255 and 256 is refused.
            Time_NC(Map_Selected) = CByte(box_Time_NC.Text)
        End If
    End Sub

    Private Sub box_Time_HC_TextChanged(sender As Object, e As EventArgs) Handles box_Time_HC.TextChanged
        If String.IsNullOrEmpty(box_Time_HC.Text) Then
            Time_HC(Map_Selected) = 0
        ElseIf Not Byte.TryParse(box_Time_HC.Text, Nothing) Then
            box_Time_HC.Text = Time_HC(Map_Selected)
        Else
            Time_HC(Map_Selected) = CByte(box_Time_HC.Text)
        End If
    End Sub

    Private Sub box_Name_RAM_TextChanged(sender As Object, e As EventArgs) Handles box_Name_RAM.TextChanged
        If String.IsNullOrEmpty(box_Name_RAM.Text) Then
            ' MapName is an Int32 field filled from hex text, so clearing the box stores 0 just as
            ' the offset boxes do.
            MapName(Map_Selected) = 0
        ElseIf Not Integer.TryParse(box_Name_RAM.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
            ' A refused ninth digit puts back the previous hex text. After 12345678 is stored,
            ' trying 123456789 shows 12345678 again.
            box_Name_RAM.Text = Hex(MapName(Map_Selected))
        Else
            MapName(Map_Selected) = Convert.ToInt32(box_Name_RAM.Text, 16)
        End If
    End Sub
#End Region
End Class
