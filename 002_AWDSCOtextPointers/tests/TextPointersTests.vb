''' <summary>
''' Each test drives the program's own default form_Main, the one that the start shows, and ends
''' by disposing it, so the next test gets a new one.
''' </summary>
Public Class TextPointersTests
    Private Const Group1 As Integer = &H51660
    Private Const Group2 As Integer = &H5BBC4

    ''' <summary>
    ''' Makes an overlay_0000.bin of Size bytes in a new folder. Where the file is long enough,
    ''' pointer n of group g holds Region_Game + &H100 x g + n.
    ''' </summary>
    Private Shared Function Make_Overlay(ByVal Size As Integer) As String
        Dim data(Size - 1) As Byte
        For n As Integer = 0 To 3
            If Group2 + 4 * n + 4 <= Size Then
                BitConverter.GetBytes(36361568 + &H100 + n).CopyTo(data, Group1 + 4 * n)
                BitConverter.GetBytes(36361568 + &H200 + n).CopyTo(data, Group2 + 4 * n)
            End If
        Next
        Return Write_File("overlay_0000.bin", data)
    End Function

    ''' <summary>
    ''' File > Open overlay.bin, with the file dialog answered by Name.
    ''' </summary>
    Private Shared Function Open_Overlay(ByVal Name As String) As List(Of String)
        Using answer As New ModalAnswer(Name)
            form_Main.menu_Overlay.PerformClick()
            Return answer.Messages
        End Using
    End Function

    <Fact>
    Public Sub Start_ShowsGroup1AndReadsNothingBeforeAFileIsOpen()
        form_Main.Show()
        Try
            Assert.Equal("AWDS - Text Pointers", form_Main.Text)
            Assert.Equal({"Group 1", "Group 2"}, form_Main.drop_group.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
            Assert.Equal(0, form_Main.drop_group.SelectedIndex)
            Assert.False(form_Main.drop_group.Enabled)
            Assert.False(form_Main.PointerNum.Enabled)
            ' With no file chosen a read would fail on the dialog's placeholder name.
            form_Main.drop_group.SelectedIndex = 1
            Assert.Equal("0", form_Main.Text_Offset.Text)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Open_EnablesTheControlsAndShowsPointer0OfGroup1()
        form_Main.Show()
        Try
            Open_Overlay(Make_Overlay(Group2 + 16))
            Assert.True(form_Main.drop_group.Enabled)
            Assert.True(form_Main.PointerNum.Enabled)
            Assert.Equal(Hex(36361568 + &H100), form_Main.Text_Offset.Text)
            Assert.Equal("100", form_Main.Overlay_Offset.Text)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub PointerNumber_ReadsPointerNOfTheGroup()
        form_Main.Show()
        Try
            Open_Overlay(Make_Overlay(Group2 + 16))
            form_Main.PointerNum.Value = 3
            Assert.Equal(Hex(36361568 + &H103), form_Main.Text_Offset.Text)
            Assert.Equal("103", form_Main.Overlay_Offset.Text)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub GroupChange_ReadsGroup2AtItsOwnOffset()
        form_Main.Show()
        Try
            Open_Overlay(Make_Overlay(Group2 + 16))
            form_Main.drop_group.SelectedIndex = 1
            Assert.Equal("200", form_Main.Overlay_Offset.Text)
        Finally
            My.Forms.form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Open_FileTooShortForTheTable_ShowsTheErrorAndCloses()
        Dim main As form_Main = form_Main
        main.Show()
        Try
            Dim messages As List(Of String) = Open_Overlay(Make_Overlay(Group1))
            Assert.Equal({main.Error_Title & vbLf & main.Error_Message}, messages)
            Assert.True(main.IsDisposed)
        Finally
            My.Forms.form_Main = Nothing
            ' Application.Exit also posted a quit message, which would end the next modal loop.
            Application.DoEvents()
        End Try
    End Sub
End Class
