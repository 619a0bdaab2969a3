''' <summary>
''' Each test drives the program's own default form_Main, the one that the start shows, on an
''' arm9.bin that it makes, and ends by disposing the form so that the next test gets a new one.
''' </summary>
Public Class UnitsStatisticsTests
    ''' <summary>
    ''' Sami: id 5, at list position 3, so a position read as an id finds another CO's tables.
    ''' </summary>
    Private Const Sami_Header As Integer = &H15360C + 5 * &H220
    ''' <summary>
    ''' Unit 11's pointer targets this offset, which holds 7s. The load test expects the row to show
    ''' the offset itself but zeros for all four stats.
    ''' </summary>
    Private Const Sentinel As Integer = &H16E03C

    ''' <summary>
    ''' Unit n's data offset; units 1 to 10 have one, unit 11 points at the sentinel.
    ''' </summary>
    Private Shared Function Data_Offset(ByVal Unit As Integer) As Integer
        ' Example: unit 3 gives &H150000 + &H30 = &H150030, and unit 10 gives &H1500A0. Every
        ' unit's stats therefore sit below Sami's header at &H1540AC and cannot overlap the
        ' tables.
        Return If(Unit = 11, Sentinel, &H150000 + &H10 * Unit)
    End Function

    ''' <summary>
    ''' Makes an arm9.bin in a new folder where Sami's three tables point unit n at its data
    ''' offset, and unit n's stats there are 10 + n, -n, 1 and -1. The sentinel holds 7s that must
    ''' not show.
    ''' </summary>
    Private Shared Function Make_Arm9() As String
        ' The upper bound is &H170000 - 1, so the array holds &H170000 bytes. That covers the
        ' sentinel's four Shorts at &H16E03C and Sami's last table entry at &H1540AC + &H1F4 + 40.
        Dim data(&H170000 - 1) As Byte
        For unit As Integer = 1 To 11
            For Each table As Integer In {&HF4, &H174, &H1F4}
                ' A pointer is the data offset plus &H2000000, the same 33554432 that
                ' button_Save1_Click adds. Example: unit 3 in table &H174 lands at Sami_Header +
                ' &H17C, the zero-based byte that the 1-based FilePut position &H17D reaches.
                BitConverter.GetBytes(&H2000000 + Data_Offset(unit)).CopyTo(data, Sami_Header + table + 4 * (unit - 1))
            Next
            ' Example: unit 4 stores 14, -4, 1 and -1, which the click test expects in the edit
            ' frame.
            Dim stats As Short() = If(unit = 11, {7S, 7S, 7S, 7S}, {CShort(10 + unit), CShort(-unit), 1S, -1S})
            For i As Integer = 0 To 3
                ' The Shorts lie 2 bytes apart at zero-based +0, +2, +4 and +6, the bytes that
                ' button_Save2_Click's 1-based positions +1, +3, +5 and +7 write.
                BitConverter.GetBytes(stats(i)).CopyTo(data, Data_Offset(unit) + 2 * i)
            Next
        Next
        Return Write_File("arm9.bin", data)
    End Function

    ''' <summary>
    ''' File > Open arm9.bin with the dialog answered, then Load Offsets for Sami in the given phase.
    ''' </summary>
    Private Shared Function Open_And_Load(ByVal Phase As Integer) As String
        Dim name As String = Make_Arm9()
        Using answer As New ModalAnswer(name)
            form_Main.menu_Arm.PerformClick()
        End Using
        ' Index 3 is Sami's list position, not its id of 5.
        form_Main.drop_CO.SelectedIndex = 3
        ' Phase 1, 2 or 3 selects list index 0, 1 or 2. The save test pairs phase 3 with the table
        ' at +&H1F4.
        form_Main.list_When.SelectedIndex = Phase - 1
        form_Main.button_Load.PerformClick()
        Return name
    End Function

    Private Shared Function Row(ByVal Name As String) As Control
        ' ControlCollection returns Nothing for an unknown name, so a misspelt row name fails as a
        ' null reference rather than as a mismatch.
        Return form_Main.frame_Units.Controls(Name)
    End Function

    <Fact>
    Public Sub Start_OpensWithItsResourcesInTheUSRegion()
        form_Main.Show()
        Try
            Assert.Equal(21, form_Main.Pic_Unit.Images.Count)
            ' Keys are in insertion order, so index 20 is the last of the 21 images.
            Assert.Equal("Pipe2.gif", form_Main.Pic_Unit.Images.Keys(20))
            Assert.Equal(16, form_Main.Icon.Width)
            Assert.True(form_Main.US.Checked)
            Assert.Equal(form_Main.Region_Title_US, form_Main.Text)
            Assert.Equal(28, form_Main.drop_CO.Items.Count)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub RegionMenu_EachRegionSetsItsTitleAndChecksOnlyItself()
        form_Main.Show()
        Try
            form_Main.EU.PerformClick()
            Assert.Equal(form_Main.Region_Title_EU, form_Main.Text)
            ' Arrays compare element by element, so this proves EU is checked and the other two
            ' are not.
            Assert.Equal({False, True, False}, {form_Main.US.Checked, form_Main.EU.Checked, form_Main.JP.Checked})
            form_Main.JP.PerformClick()
            Assert.Equal(form_Main.Region_Title_JP, form_Main.Text)
            Assert.Equal({False, False, True}, {form_Main.US.Checked, form_Main.EU.Checked, form_Main.JP.Checked})
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Open_EnablesTheCOThePhaseAndLoadOffsets()
        form_Main.Show()
        Try
            Using answer As New ModalAnswer(Make_Arm9())
                form_Main.menu_Arm.PerformClick()
            End Using
            ' Only enabling is checked here; no offsets are read until Load Offsets.
            Assert.True(form_Main.drop_CO.Enabled)
            Assert.True(form_Main.list_When.Enabled)
            Assert.True(form_Main.button_Load.Enabled)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub LoadOffsets_ShowsThePointersAndStatsOfTheChosenCOAndPhase()
        form_Main.Show()
        Try
            Open_And_Load(2)
            For unit As Integer = 1 To 10
                Dim box As String = "box_Units" & unit
                ' Hex gives uppercase digits with no leading zeros, so unit 1 shows "150010".
                Assert.Equal(Hex(Data_Offset(unit)), Row(box).Text)
                Assert.Equal({CStr(10 + unit), CStr(-unit), "1", "-1"}, {"_Fir", "_Def", "_Mov", "_Ran"}.Select(Function(s) Row(box & s).Text))
            Next
            Assert.Equal("16E03C", form_Main.box_Units11.Text)
            ' The stats show zeros even though the file holds 7s at that offset.
            Assert.Equal({"0", "0", "0", "0"}, {"_Fir", "_Def", "_Mov", "_Ran"}.Select(Function(s) Row("box_Units11" & s).Text))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub SaveOffsets_WritesEachBoxIntoTheChosenPhasesTable()
        form_Main.Show()
        Try
            Dim name As String = Open_And_Load(3)
            ' "123456" parses as &H123456 and is written as &H2123456 at unit 3's phase-3 entry,
            ' Sami_Header + &H1F4 + 8.
            form_Main.box_Units3.Text = "123456"
            ' An empty box is saved as 0, giving the pointer &H2000000 at +16, and the box is left
            ' showing "0".
            form_Main.box_Units5.Text = ""
            Using answer As New ModalAnswer()
                form_Main.button_Save1.PerformClick()
            End Using
            Dim data As Byte() = File.ReadAllBytes(name)
            Assert.Equal(&H2123456, BitConverter.ToInt32(data, Sami_Header + &H1F4 + 8))
            Assert.Equal(&H2000000, BitConverter.ToInt32(data, Sami_Header + &H1F4 + 16))
            Assert.Equal("0", form_Main.box_Units5.Text)
            ' Unit 1 is rewritten with its loaded offset plus &H2000000, so its entry comes back
            ' unchanged.
            Assert.Equal(&H2000000 + Data_Offset(1), BitConverter.ToInt32(data, Sami_Header + &H1F4))
            ' The phase-2 table must keep its original pointer, because only the chosen phase's
            ' table is written.
            Assert.Equal(&H2000000 + Data_Offset(3), BitConverter.ToInt32(data, Sami_Header + &H174 + 8))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ClickOnAUnitsName_FillsTheEditFrameOnceTheRowsAreLoaded()
        form_Main.Show()
        Try
            ' The rows are still disabled here, so the click must leave box_Off at "0" and Save
            ' Unit Data off.
            Raise(form_Main.text_Units4, "OnClick", EventArgs.Empty)
            Assert.Equal("0", form_Main.box_Off.Text)
            Assert.False(form_Main.button_Save2.Enabled)

            Open_And_Load(1)
            Raise(form_Main.text_Units4, "OnClick", EventArgs.Empty)
            Assert.Equal(Hex(Data_Offset(4)), form_Main.box_Off.Text)
            ' Unit 4's stored stats: 10 + 4, -4, 1 and -1.
            Assert.Equal({14D, -4D, 1D, -1D}, {form_Main.number_Fir.Value, form_Main.number_Def.Value, form_Main.number_Mov.Value, form_Main.number_Ran.Value})
            Assert.True(form_Main.number_Fir.Enabled AndAlso form_Main.number_Def.Enabled AndAlso form_Main.number_Mov.Enabled AndAlso form_Main.number_Ran.Enabled)
            Assert.True(form_Main.button_Save2.Enabled)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub SaveUnitData_WritesTheFourValuesAsSignedShortsThatLoadShows()
        form_Main.Show()
        Try
            Dim name As String = Open_And_Load(2)
            Raise(form_Main.text_Units2, "OnClick", EventArgs.Empty)
            form_Main.number_Fir.Value = 30
            form_Main.number_Def.Value = -20
            form_Main.number_Mov.Value = 3
            form_Main.number_Ran.Value = 2
            Dim messages As List(Of String)
            Using answer As New ModalAnswer()
                form_Main.button_Save2.PerformClick()
                messages = answer.Messages
            End Using
            Assert.Equal({form_Main.Save_Title & vbLf & form_Main.Save_Message}, messages)
            Dim data As Byte() = File.ReadAllBytes(name)
            ' -20 reads back as a signed Short, proving the values were stored as 2-byte signed
            ' values and not as Integers.
            Assert.Equal({30S, -20S, 3S, 2S}, {0, 2, 4, 6}.Select(Function(i) BitConverter.ToInt16(data, Data_Offset(2) + i)))

            ' Reloading reads the same bytes, so the row must show what was just saved.
            form_Main.button_Load.PerformClick()
            Assert.Equal({"30", "-20", "3", "2"}, {"_Fir", "_Def", "_Mov", "_Ran"}.Select(Function(s) Row("box_Units2" & s).Text))
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub OffsetBoxes_RefuseATypedNonHexKeyAndTakeAHexDigit()
        form_Main.Show()
        Try
            For unit As Integer = 1 To 11
                ' "G" lies outside 0-9 and A-F. The lowercase "a" checks that hex letters are
                ' accepted in either case.
                Dim refused As New KeyPressEventArgs("G"c)
                Dim taken As New KeyPressEventArgs("a"c)
                Raise(Row("box_Units" & unit), "OnKeyPress", refused)
                Raise(Row("box_Units" & unit), "OnKeyPress", taken)
                Assert.True(refused.Handled, "box_Units" & unit)
                Assert.False(taken.Handled, "box_Units" & unit)
            Next
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsTheAboutMessage()
        form_Main.Show()
        Try
            Using answer As New ModalAnswer()
                form_Main.menu_About.PerformClick()
                ' Exactly one box must appear, showing the About title and message.
                Assert.Equal({form_Main.About_Title & vbLf & form_Main.About_Message}, answer.Messages)
            End Using
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub
End Class
