''' <summary>
''' Each test drives the program's own default form_Main, the one that the start shows, on
''' overlay files that it makes, and ends by disposing the form so that the next test gets a new
''' one.
''' </summary>
Public Class MapHeaderEditorTests
    ''' <summary>
    ''' Byte positions of the first map header and of the name table in a made US overlay, and the
    ''' base that US conversions subtract; for example, the name entry &amp;H23003FC converts to
    ''' Hex(&amp;H23003FC - US_Overlay).
    ''' </summary>
    Private Const US_Headers As Integer = &H2E868
    Private Const US_Names As Integer = &H593F4
    Private Const US_Overlay As Integer = &H22AD560

    ''' <summary>
    ''' Each header field: the control that shows it, its 0-based offset in the &HA0-byte header and
    ''' its width in bytes.
    ''' </summary>
    Private Shared ReadOnly Fields As (Control As String, Offset As Integer, Width As Integer)() = {
        ("box_Dialog1", &H0, 4), ("box_Dialog2", &H4, 4), ("box_Dialog3", &H8, 4), ("box_Dialog4", &HC, 4),
        ("box_Top", &H10, 2), ("box_Name", &H14, 2), ("box_Deployed", &H18, 1), ("drop_Edge", &H19, 1),
        ("drop_Terrain", &H1A, 1), ("drop_Weather", &H1B, 1), ("drop_Fog", &H1C, 1), ("box_List", &H20, 4),
        ("drop_Players", &H24, 1), ("drop_Category", &H26, 1), ("box_Speed_NC", &H2C, 2), ("box_Speed_HC", &H2E, 2),
        ("box_Day_NC", &H30, 2), ("box_Day_HC", &H32, 2), ("box_Capt_NC", &H34, 2), ("box_Capt_HC", &H36, 2),
        ("box_Time_NC", &H38, 1), ("box_Time_HC", &H3C, 1), ("box_AI", &H41, 1),
        ("box_MapNC", &H44, 4), ("box_MapHC", &H48, 4), ("box_UnitNC", &H4C, 4), ("box_UnitHC", &H50, 4),
        ("drop_CO1", &H56, 1), ("drop_Partner1", &H57, 1), ("drop_CO2", &H58, 1), ("drop_Partner2", &H59, 1),
        ("drop_CO3", &H5A, 1), ("drop_Partner3", &H5B, 1), ("drop_CO4", &H5C, 1), ("drop_Partner4", &H5D, 1),
        ("drop_Color1", &H89, 1), ("drop_Color2", &H8A, 1), ("drop_Color3", &H8B, 1), ("drop_Color4", &H8C, 1),
        ("drop_Team1", &H8E, 1), ("drop_Team2", &H8F, 1), ("drop_Team3", &H90, 1), ("drop_Team4", &H91, 1)}

    ''' <summary>
    ''' The CO codes in list order: 0 to 28, then the clones 129 to 155.
    ''' </summary>
    Private Shared ReadOnly COs As Integer() = Enumerable.Range(0, 29).Concat(Enumerable.Range(129, 27)).ToArray()

    ''' <summary>
    ''' The value that field F of map Map holds in a made overlay: each within what its control
    ''' shows, and MapID = 255 - Map, so the name table is not read in map order.
    ''' </summary>
    Private Shared Function Value(ByVal F As Integer, ByVal Map As Integer) As Integer
        ' k mixes map and field, so neighbouring fields and maps hold different values; for
        ' example, drop_CO1 (field 27) of map 7 gives k = 34, and COs(34) is 134, because index 29
        ' is the first clone, 129.
        Dim name As String = Fields(F).Control
        Dim k As Integer = Map + F
        ' Mod 56 keeps the index inside the 56 codes of COs (29 plain codes plus 27 clones).
        If name.StartsWith("drop_CO") OrElse name.StartsWith("drop_Partner") Then Return COs(k Mod 56)
        ' Mod binds tighter than +, so colours run 1 to 5 and teams 1 to 4, never 0.
        If name.StartsWith("drop_Color") Then Return 1 + k Mod 5
        If name.StartsWith("drop_Team") Then Return 1 + k Mod 4
        Select Case name
            Case "drop_Category" : Return k Mod 11
            Case "drop_Players" : Return 2 + k Mod 3
            Case "drop_Terrain", "drop_Weather" : Return k Mod 4
            Case "drop_Edge", "drop_Fog" : Return k Mod 2
            ' MapID runs backwards, so map 0 reads name entry 255; a reader that used the loop
            ' index instead of MapID would give the wrong name.
            Case "box_Name" : Return 255 - Map
            ' The list address sits &H100000 + Map above &H2000000, so its overlay form has six
            ' hex digits, which is the width the list allows.
            Case "box_List" : Return &H2100000 + Map
        End Select
        ' Four-byte fields get &H22B0000 + &H100 x Map + F, just above US_Overlay; for example,
        ' Dialog3 (F = 2) of map 0 is &H22B0002, which converts to &H2AA2, within the five-digit
        ' range. Narrower fields get k Mod 100, which fits in one byte.
        Return If(Fields(F).Width = 4, &H22B0000 + &H100 * Map + F, k Mod 100)
    End Function

    ''' <summary>
    ''' An overlay whose bytes are all &HEE but for the 256 headers at Headers and, unless Names is
    ''' 0, the name table at Names, whose entry m holds &H2300000 + 4 x m.
    ''' </summary>
    Private Shared Function Overlay_Data(ByVal Headers As Integer, ByVal Names As Integer) As Byte()
        ' The &HEE filler makes any stray write show up as a changed byte. &H5A000 bytes just
        ' cover the US name table, which ends at US_Names + &H400 = &H597F4.
        Dim data As Byte() = Enumerable.Repeat(CByte(&HEE), &H5A000).ToArray()
        For map As Integer = 0 To 255
            For f As Integer = 0 To Fields.Length - 1
                ' Only the low Width bytes of the Integer's GetBytes result are copied, so a field
                ' never spills into its neighbour; map m's header starts at Headers + &HA0 x m.
                Array.Copy(BitConverter.GetBytes(Value(f, map)), 0, data, Headers + &HA0 * map + Fields(f).Offset, Fields(f).Width)
            Next
            ' Names = 0 means the region has no name table, as for Europe.
            If Names <> 0 Then BitConverter.GetBytes(&H2300000 + 4 * map).CopyTo(data, Names + 4 * map)
        Next
        Return data
    End Function

    ''' <summary>
    ''' File > Open overlay with the dialog answered; returns the message boxes that it showed.
    ''' </summary>
    Private Shared Function Open_Overlay(ByVal Name As String) As List(Of String)
        ' Messages is read inside the Using block, before answer is disposed.
        Using answer As New ModalAnswer(Name)
            form_Main.Open.PerformClick()
            Return answer.Messages
        End Using
    End Function

    ''' <summary>
    ''' The value that field F's control shows: a drop-down's item value, a box's number.
    ''' </summary>
    Private Shared Function Shown(ByVal F As Integer) As Integer
        ' Controls(name) looks the name up among the form's direct children.
        Dim control As Control = form_Main.Controls(Fields(F).Control)
        If TypeOf control Is ComboBox Then
            ' The selected item's Value is compared, not its index, so a clone such as 140 matches
            ' its code and not its position.
            Return CInt(DirectCast(DirectCast(control, ComboBox).SelectedItem, ItemData.ValueDescriptionPair).Value)
        End If
        ' Four-byte fields are shown in hex and the rest in decimal, the same split that the
        ' key-refusal test uses.
        Return If(Fields(F).Width = 4, Convert.ToInt32(control.Text, 16), CInt(control.Text))
    End Function

    ''' <summary>
    ''' Every control that Open enables.
    ''' </summary>
    Private Shared Function Editors() As IEnumerable(Of Control)
        ' The field controls, plus an _Overlay twin for each 4-byte field, plus the name boxes,
        ' the map list and both convert buttons.
        Dim names As IEnumerable(Of String) = Fields.Select(Function(f) f.Control).Concat(
            Fields.Where(Function(f) f.Width = 4).Select(Function(f) f.Control & "_Overlay")).Concat(
            {"box_Name_RAM", "box_Name_Overlay", "list_Map", "button_Overlay", "button_RAM"})
        Return names.Select(Function(n) form_Main.Controls(n))
    End Function

    ''' <summary>
    ''' A key counts as refused when the box's key handling marks it Handled.
    ''' </summary>
    Private Shared Function Refused(ByVal Box As Control, ByVal Key As Char) As Boolean
        Dim args As New KeyPressEventArgs(Key)
        Raise(Box, "OnKeyPress", args)
        Return args.Handled
    End Function

    <Fact>
    Public Sub Start_OpensInTheUSRegionWithItsListsAndTheFieldsDisabled()
        form_Main.Show()
        Try
            Assert.True(form_Main.US.Checked)
            Assert.Equal(form_Main.Region_Title_US, form_Main.Text)
            ' One entry per map, matching the 256 headers that Save writes.
            Assert.Equal(256, form_Main.list_Map.Items.Count)
            For Each drop As String In {"drop_CO1", "drop_CO2", "drop_CO3", "drop_CO4", "drop_Partner1", "drop_Partner2", "drop_Partner3", "drop_Partner4"}
                ' 56 items, the same count as COs.
                Assert.Equal(56, DirectCast(form_Main.Controls(drop), ComboBox).Items.Count)
            Next
            Assert.False(form_Main.Save.Enabled)
            Assert.DoesNotContain(Editors(), Function(c) c.Enabled)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub RegionMenu_SetsTheTitleAndTheRegionsFile()
        form_Main.Show()
        Try
            form_Main.EU.PerformClick()
            Assert.Equal(form_Main.Region_Title_EU, form_Main.Text)
            ' Europe reads overlay_0005.bin; Japan and the US both read overlay_0000.bin.
            Assert.EndsWith("overlay_0005.bin", form_Main.Open_File.Filter)
            Assert.Equal({False, True, False}, {form_Main.US.Checked, form_Main.EU.Checked, form_Main.JP.Checked})
            form_Main.JP.PerformClick()
            Assert.Equal(form_Main.Region_Title_JP, form_Main.Text)
            Assert.EndsWith("overlay_0000.bin", form_Main.Open_File.Filter)
            Assert.Equal({False, False, True}, {form_Main.US.Checked, form_Main.EU.Checked, form_Main.JP.Checked})
            form_Main.US.PerformClick()
            Assert.Equal(form_Main.Region_Title_US, form_Main.Text)
            Assert.EndsWith("overlay_0000.bin", form_Main.Open_File.Filter)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Open_ReadsThe256HeadersAndShowsTheFirstMap()
        form_Main.Show()
        Try
            Dim messages As List(Of String) = Open_Overlay(Write_File("overlay_0000.bin", Overlay_Data(US_Headers, US_Names)))
            Assert.Equal({form_Main.Load_Title & vbLf & form_Main.Load_Message}, messages)
            For map As Integer = 0 To 255
                ' The arrays hold every map and not only the shown one; Team_P4 is the last entry
                ' in Fields.
                Assert.Equal(255 - map, CInt(form_Main.MapID(map)))
                ' The name comes from the entry at the map's MapID: map 0 has MapID 255, so it
                ' reads &H2300000 + 4 x 255 = &H23003FC.
                Assert.Equal(&H2300000 + 4 * (255 - map), form_Main.MapName(map))
                Assert.Equal(Value(Fields.Length - 1, map), CInt(form_Main.Team_P4(map)))
            Next
            For f As Integer = 0 To Fields.Length - 1
                Assert.True(Value(f, 0) = Shown(f), Fields(f).Control)
            Next
            ' This is map 0's name entry, shown in hex.
            Assert.Equal("23003FC", form_Main.box_Name_RAM.Text)
            Assert.Equal(Hex(&H23003FC - US_Overlay), form_Main.box_Name_Overlay.Text)
            Assert.True(form_Main.Save.Enabled)
            Assert.All(Editors(), Sub(c) Assert.True(c.Enabled, c.Name))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Open_EuropeHidesTheNamesAndJapanReadsItsOwnTables()
        form_Main.Show()
        Try
            form_Main.EU.PerformClick()
            ' The Europe headers start at &H25B68, and the overlay has no name table; box_Name
            ' still shows map 0's MapID, 255.
            Open_Overlay(Write_File("overlay_0005.bin", Overlay_Data(&H25B68, 0)))
            Assert.Equal("255", form_Main.box_Name.Text)
            Assert.False(form_Main.box_Name_RAM.Visible OrElse form_Main.box_Name_Overlay.Visible OrElse
                         form_Main.text_RAM4.Visible OrElse form_Main.text_Overlay4.Visible)

            form_Main.JP.PerformClick()
            ' Japan has its own header and name positions, and the name boxes come back into view
            ' after Europe.
            Open_Overlay(Write_File("overlay_0000.bin", Overlay_Data(&H26FE8, &H52078)))
            Assert.Equal("255", form_Main.box_Name.Text)
            Assert.Equal("23003FC", form_Main.box_Name_RAM.Text)
            Assert.True(form_Main.box_Name_RAM.Visible AndAlso form_Main.box_Name_Overlay.Visible)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Open_OverlayTooShortForTheTable_ShowsTheErrorAndCloses()
        Dim main As form_Main = form_Main
        main.Show()
        Try
            ' New Byte(n) has n + 1 elements, so the file ends 17 bytes into the first header, too
            ' short for the table.
            Dim messages As List(Of String) = Open_Overlay(Write_File("overlay_0000.bin", New Byte(US_Headers + 16) {}))
            Assert.Equal({main.Error_Title & vbLf & main.Error_Message}, messages)
            Assert.True(main.IsDisposed)
        Finally
            My.Forms.form_Main = Nothing
            ' Application.Exit also posted a quit message, which would end the next modal loop.
            Application.DoEvents()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAMap_ShowsItsValuesWithCloneCOsAndUnknownColours()
        form_Main.Show()
        Try
            Dim data As Byte() = Overlay_Data(US_Headers, US_Names)
            ' 140 is a clone code and sits at index 29 + 11 = 40 in the CO list. The colour 9 is
            ' outside 1 to 5, so the drop-down falls back to index 0.
            data(US_Headers + &HA0 * 7 + &H56) = 140
            data(US_Headers + &HA0 * 7 + &H8A) = 9
            Open_Overlay(Write_File("overlay_0000.bin", data))
            form_Main.list_Map.SelectedIndex = 7
            For f As Integer = 0 To Fields.Length - 1
                If Fields(f).Control <> "drop_CO1" AndAlso Fields(f).Control <> "drop_Color2" Then
                    Assert.True(Value(f, 7) = Shown(f), Fields(f).Control)
                End If
            Next
            Assert.Equal(40, form_Main.drop_CO1.SelectedIndex)
            Assert.Equal(0, form_Main.drop_Color2.SelectedIndex)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Editing_ChangesTheChosenMapsEntryAndRefusesWrongKeys()
        form_Main.Show()
        Try
            Open_Overlay(Write_File("overlay_0000.bin", Overlay_Data(US_Headers, US_Names)))
            form_Main.list_Map.SelectedIndex = 3
            ' Index 30 of the CO list is the clone 130; the edits go to map 3 only, and map 4
            ' keeps its value.
            form_Main.drop_CO2.SelectedIndex = 30
            form_Main.box_Top.Text = "77"
            form_Main.box_MapNC.Text = "1A2B"
            ' An empty box stores 0.
            form_Main.box_Deployed.Text = ""
            Assert.Equal(130, CInt(form_Main.CO_P2(3)))
            Assert.Equal(77, CInt(form_Main.TopMap(3)))
            Assert.Equal(&H1A2B, form_Main.Map_Offset_NC(3))
            Assert.Equal(0, CInt(form_Main.Deployed(3)))
            Assert.Equal(Value(Fields.Length - 1, 4), CInt(form_Main.Team_P4(4)))

            For Each box As Control In Editors().OfType(Of TextBox)()
                ' Hex boxes refuse "g" but take "f"; decimal boxes refuse "a" but take "7".
                Dim hex As Boolean = box.Name.EndsWith("_Overlay") OrElse box.Name = "box_Name_RAM" OrElse
                    Fields.Any(Function(f) f.Control = box.Name AndAlso f.Width = 4)
                Assert.True(Refused(box, If(hex, "g"c, "a"c)), box.Name)
                Assert.False(Refused(box, If(hex, "f"c, "7"c)), box.Name)
            Next
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Editing_RefusesANumberTooLargeForItsFieldAndPastedLetters()
        form_Main.Show()
        Try
            Dim data As Byte() = Overlay_Data(US_Headers, US_Names)
            Dim name As String = Write_File("overlay_0000.bin", data)
            Open_Overlay(name)
            For f As Integer = 0 To Fields.Length - 1
                If Fields(f).Control.StartsWith("box_") Then
                    ' Each text is too large for its width or holds a letter, so it is refused and
                    ' the box keeps map 0's value; for a 4-byte field, nine hex digits exceed the
                    ' eight that fit.
                    Dim too_Large As String = If(Fields(f).Width = 1, "256", If(Fields(f).Width = 2, "40000", "123456789"))
                    For Each text As String In {too_Large, "1x"}
                        form_Main.Controls(Fields(f).Control).Text = text
                        Assert.True(Value(f, 0) = Shown(f), Fields(f).Control & " " & text)
                    Next
                End If
            Next
            ' The name box refuses nine hex digits too.
            form_Main.box_Name_RAM.Text = "123456789"
            Assert.Equal("23003FC", form_Main.box_Name_RAM.Text)
            Using answer As New ModalAnswer()
                form_Main.Save.PerformClick()
            End Using
            ' After the refused edits, Save rewrites the file byte for byte unchanged.
            Assert.Equal(data, File.ReadAllBytes(name))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Save_WritesEachFieldBackAndNoOtherByte()
        form_Main.Show()
        Try
            Dim data As Byte() = Overlay_Data(US_Headers, US_Names)
            Dim name As String = Write_File("overlay_0000.bin", data)
            Open_Overlay(name)
            ' Every field and name entry is cleared on disk, so only Save can put them back.
            Dim cleared As Byte() = DirectCast(data.Clone(), Byte())
            For map As Integer = 0 To 255
                For Each field In Fields
                    Array.Clear(cleared, US_Headers + &HA0 * map + field.Offset, field.Width)
                Next
                Array.Clear(cleared, US_Names + 4 * map, 4)
            Next
            ' Cleared after Open, so the only source of the field bytes is the form's own arrays.
            File.WriteAllBytes(name, cleared)
            Dim messages As List(Of String)
            Using answer As New ModalAnswer()
                form_Main.Save.PerformClick()
                messages = answer.Messages
            End Using
            Assert.Equal({form_Main.Save_Title & vbLf & form_Main.Save_Message}, messages)
            ' Every field and name entry returns and every &HEE gap stays, so Save writes no other
            ' byte.
            Assert.Equal(data, File.ReadAllBytes(name))

            ' Europe has no name table: the start of its file stays as it was.
            form_Main.EU.PerformClick()
            ' With no name table, Save must leave the bytes of the file's start alone.
            data = Overlay_Data(&H25B68, 0)
            name = Write_File("overlay_0005.bin", data)
            Open_Overlay(name)
            Using answer As New ModalAnswer()
                form_Main.Save.PerformClick()
            End Using
            Assert.Equal(data, File.ReadAllBytes(name))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ConvertWRAMToOverlay_SubtractsTheRegionsBaseAndShowsOutOfRangeAs0()
        form_Main.Show()
        Try
            Open_Overlay(Write_File("overlay_0000.bin", Overlay_Data(US_Headers, US_Names)))
            ' The base plus &H1234 converts to exactly "1234".
            form_Main.box_MapNC.Text = Hex(US_Overlay + &H1234)
            ' The list subtracts &H2000000, leaving the six digits "101234".
            form_Main.box_List.Text = "2101234"
            ' &H10 minus the base is negative, so the box shows 0.
            form_Main.box_Dialog1.Text = "10"
            ' Text that is not hex, as pasted, is refused, so the stored value is converted.
            form_Main.box_Dialog3.Text = "XYZ"
            form_Main.button_Overlay.PerformClick()
            ' Dialog3 kept its stored value, &H22B0002, because "XYZ" was refused.
            Assert.Equal(Hex(Value(2, 0) - US_Overlay), form_Main.box_Dialog3_Overlay.Text)
            Assert.Equal("1234", form_Main.box_MapNC_Overlay.Text)
            Assert.Equal("101234", form_Main.box_List_Overlay.Text)
            Assert.Equal("0", form_Main.box_Dialog1_Overlay.Text)
            ' Untouched boxes are converted too.
            Assert.Equal(Hex(Value(1, 0) - US_Overlay), form_Main.box_Dialog2_Overlay.Text)
            Assert.Equal(Hex(&H23003FC - US_Overlay), form_Main.box_Name_Overlay.Text)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ConvertOverlayToWRAM_AddsTheRegionsBaseAndKeeps0()
        form_Main.Show()
        Try
            Open_Overlay(Write_File("overlay_0000.bin", Overlay_Data(US_Headers, US_Names)))
            form_Main.box_MapHC_Overlay.Text = "ABC"
            form_Main.box_List_Overlay.Text = "5"
            form_Main.box_Dialog2_Overlay.Text = "0"
            ' Text that is not hex, as pasted, stops the conversion before any box changes.
            form_Main.box_UnitNC_Overlay.Text = "XYZ"
            ' "XYZ" stops this click, so box_MapHC, which is field 24, keeps its loaded value.
            form_Main.button_RAM.PerformClick()
            Assert.Equal(Hex(Value(24, 0)), form_Main.box_MapHC.Text)
            form_Main.box_UnitNC_Overlay.Text = "1"
            form_Main.button_RAM.PerformClick()
            ' Once every overlay box parses, the base is added back: &HABC becomes US_Overlay +
            ' &HABC.
            Assert.Equal(Hex(US_Overlay + &HABC), form_Main.box_MapHC.Text)
            Assert.Equal("2000005", form_Main.box_List.Text)
            ' An overlay of "0" leaves 0 and not the bare base, and the map's stored Dialog_2
            ' follows.
            Assert.Equal("0", form_Main.box_Dialog2.Text)
            Assert.Equal(0, form_Main.Dialog_2(0))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsTheAboutMessage()
        form_Main.Show()
        Try
            Using answer As New ModalAnswer()
                form_Main.About.PerformClick()
                ' About shows exactly one message box, with its title and text.
                Assert.Equal({form_Main.About_Title & vbLf & form_Main.About_Message}, answer.Messages)
            End Using
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub
End Class
