Module text_English

    ''' <summary>
    ''' Writes every caption, title and message string onto form_Main's fields and controls, then
    ''' rebuilds both dropdown lists, so form_Main's controls must already exist when it runs;
    ''' calling it again replaces the lists rather than adding to them, because each list is cleared
    ''' first.
    ''' </summary>
    Sub text_Form()

        'All text to be put into each combo box and form titles.
        form_Main.Region_Title_US = "Advance Wars: Dual Strike (USA) - CO Units Statistics"
        ' The three region titles are only stored in fields here; none of them is assigned to the
        ' window's Text by this method.
        form_Main.Region_Title_EU = "Advance Wars: Dual Strike (Europe) - CO Units Statistics"
        form_Main.Region_Title_JP = "ファミコンウォーズＤＳ (Japan) - CO Units Statistics"
        form_Main.menu_File.Text = "File"
        form_Main.menu_Region.Text = "Region"
        form_Main.menu_About.Text = "About"
        form_Main.menu_Arm.Text = "Open arm9.bin"
        form_Main.US.Text = "USA (ARSE)"
        form_Main.EU.Text = "Europe (ARSP)"
        form_Main.JP.Text = "Japan (AWRJ)"
        form_Main.frame_Pointer.Text = "Data Location"
        form_Main.frame_Units.Text = "No Data Loaded"
        form_Main.frame_Edit.Text = "Edit Unit's Statistics (click on the unit's name to load)"
        ' Loaded2, Loaded3 and Loaded4 each begin with an apostrophe-s and end with a phase name
        ' matching the three list_When entries below, in the same order.
        form_Main.Loaded1 = "Data Loaded - "
        form_Main.Loaded2 = "'s Units Statistics (Day to Day)"
        form_Main.Loaded3 = "'s Units Statistics (CO Power)"
        form_Main.Loaded4 = "'s Units Statistics (CO Super / Tag)"
        form_Main.text_CO.Text = "CO:"
        form_Main.button_Load.Text = "Load Offsets"
        form_Main.button_Save1.Text = "Save Offsets"
        form_Main.button_Save2.Text = "Save Unit Data"
        form_Main.text_Units_Off.Text = "Offset"
        form_Main.text_Units_Fir.Text = "Firepower"
        form_Main.text_Units_Def.Text = "Defense"
        form_Main.text_Units_Mov.Text = "Movement"
        form_Main.text_Units_Ran.Text = "Range"
        ' The text_Edit captions repeat the text_Units captions word for word, so a change of
        ' wording should be made to both sets to keep the two headers matching.
        form_Main.text_Edit_Off.Text = "Offset"
        form_Main.text_Edit_Fir.Text = "Firepower"
        form_Main.text_Edit_Def.Text = "Defense"
        form_Main.text_Edit_Mov.Text = "Movement"
        form_Main.text_Edit_Ran.Text = "Range"
        form_Main.text_Units1.Text = "Foot Soldiers:"
        form_Main.text_Units2.Text = "Direct Vehicles:"
        form_Main.text_Units3.Text = "Indirect Vehicles:"
        form_Main.text_Units4.Text = "Plane Units:"
        form_Main.text_Units5.Text = "Copter Units:"
        form_Main.text_Units6.Text = "Naval Units:"
        form_Main.text_Units7.Text = "?:"
        form_Main.text_Units8.Text = "Direct-Combat:"
        form_Main.text_Units9.Text = "Indirect-Combat:"
        form_Main.text_Units10.Text = "Transport Units:"
        form_Main.text_Units11.Text = "Black Bomb Units:"

        'Assigning values and descriptions to each combo box
        form_Main.drop_CO.Items.Clear()
        ' Entries are added in display order, not in id order; the 28 entries use each id from 0
        ' to 27 exactly once. So a list position is not the id: index 3 holds value 5, and index 7
        ' holds value 4. Code reading the selection has to take the pair's Value rather than
        ' SelectedIndex.
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(1, "Nell"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(2, "Andy"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(3, "Max"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(5, "Sami"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(16, "Hachi"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(20, "Jake"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(21, "Rachel"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(4, "Olaf"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(6, "Grit"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(17, "Colin"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(22, "Sasha"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(9, "Eagle"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(10, "Drake"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(18, "Jess"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(23, "Javier"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(7, "Kanbei"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(8, "Sonja"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(19, "Sensei"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(24, "Grimm"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(15, "Hawke"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(26, "Flak"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(13, "Lash"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(27, "Adder"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(11, "Von Bolt"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(12, "Jugger"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(14, "Koal"))
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(25, "Kindle"))
        ' Value 0 is placed last even though it is the lowest id.
        form_Main.drop_CO.Items.Add(New ItemData.ValueDescriptionPair(0, "No CO"))
        ' Clearing first keeps a repeated call from duplicating the phase entries. Here the values
        ' run 1 to 3 in order, so each value is its index plus one: "CO Power" sits at index 1
        ' with value 2.
        form_Main.list_When.Items.Clear()
        form_Main.list_When.Items.Add(New ItemData.ValueDescriptionPair(1, "Day to Day"))
        form_Main.list_When.Items.Add(New ItemData.ValueDescriptionPair(2, "CO Power"))
        form_Main.list_When.Items.Add(New ItemData.ValueDescriptionPair(3, "CO Super / Tag"))

        'File loaded title and message
        form_Main.Load_Title = "Data Loaded"
        ' These titles and messages are only stored for later dialogs; nothing is shown from this
        ' method.
        form_Main.Save_Title = "Data Saved"
        form_Main.Error_Title = "!!ERROR!!"
        form_Main.Save_Message = "The data has been saved!"
        form_Main.Only_Message = "No data saved!"
        ' The doubled vbCrLf leaves a blank line before the closing sentence.
        form_Main.Error_Message = "You have either:" + vbCrLf +
            "- opened the incorrect overlay file." + vbCrLf +
            "- have the overlay opened in another utility." + vbCrLf + vbCrLf +
            "The utility will now close."

        'About title and message
        form_Main.About_Title = "About"
        ' This is built the same way as Error_Message, with a blank line separating the heading
        ' and version from the final line.
        form_Main.About_Message = "Advance Wars: Dual Strike - CO Units Statistics" + vbCrLf +
            "Version 1.0" + vbCrLf + vbCrLf +
            "Created by JalriVel"

    End Sub

End Module
