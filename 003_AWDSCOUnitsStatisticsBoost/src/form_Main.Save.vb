Partial Public Class form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses all eleven boxes first, then opens the chosen file and writes each unit value at its
    ''' own position. A box that isn't valid hex therefore throws before the file is opened, and
    ''' nothing is written.
    ''' </summary>
    Private Sub button_Save1_Click(sender As Object, e As EventArgs) Handles button_Save1.Click
        ' Replace empty text box to 0 not to generate exception.
        If String.IsNullOrEmpty(box_Units1.Text) Then box_Units1.Text = 0
        ' An empty box becomes "0" so Convert.ToInt32 below gets text it can parse, and the box
        ' keeps showing the 0 afterwards.
        If String.IsNullOrEmpty(box_Units2.Text) Then box_Units2.Text = 0
        If String.IsNullOrEmpty(box_Units3.Text) Then box_Units3.Text = 0
        If String.IsNullOrEmpty(box_Units4.Text) Then box_Units4.Text = 0
        If String.IsNullOrEmpty(box_Units5.Text) Then box_Units5.Text = 0
        If String.IsNullOrEmpty(box_Units6.Text) Then box_Units6.Text = 0
        If String.IsNullOrEmpty(box_Units7.Text) Then box_Units7.Text = 0
        If String.IsNullOrEmpty(box_Units8.Text) Then box_Units8.Text = 0
        If String.IsNullOrEmpty(box_Units9.Text) Then box_Units9.Text = 0
        If String.IsNullOrEmpty(box_Units10.Text) Then box_Units10.Text = 0
        If String.IsNullOrEmpty(box_Units11.Text) Then box_Units11.Text = 0
        ' Get actual offset of units & modify to 32-bit format.
        Offset_RAM_Unit1 = Convert.ToInt32(box_Units1.Text, 16) + 33554432
        Offset_Data_Unit1 = Offset_RAM_Unit1 - 33554432
        Offset_RAM_Unit2 = Convert.ToInt32(box_Units2.Text, 16) + 33554432
        Offset_Data_Unit2 = Offset_RAM_Unit2 - 33554432
        Offset_RAM_Unit3 = Convert.ToInt32(box_Units3.Text, 16) + 33554432
        Offset_Data_Unit3 = Offset_RAM_Unit3 - 33554432
        Offset_RAM_Unit4 = Convert.ToInt32(box_Units4.Text, 16) + 33554432
        Offset_Data_Unit4 = Offset_RAM_Unit4 - 33554432
        Offset_RAM_Unit5 = Convert.ToInt32(box_Units5.Text, 16) + 33554432
        Offset_Data_Unit5 = Offset_RAM_Unit5 - 33554432
        Offset_RAM_Unit6 = Convert.ToInt32(box_Units6.Text, 16) + 33554432
        Offset_Data_Unit6 = Offset_RAM_Unit6 - 33554432
        Offset_RAM_Unit7 = Convert.ToInt32(box_Units7.Text, 16) + 33554432
        Offset_Data_Unit7 = Offset_RAM_Unit7 - 33554432
        Offset_RAM_Unit8 = Convert.ToInt32(box_Units8.Text, 16) + 33554432
        Offset_Data_Unit8 = Offset_RAM_Unit8 - 33554432
        Offset_RAM_Unit9 = Convert.ToInt32(box_Units9.Text, 16) + 33554432
        Offset_Data_Unit9 = Offset_RAM_Unit9 - 33554432
        Offset_RAM_Unit10 = Convert.ToInt32(box_Units10.Text, 16) + 33554432
        Offset_Data_Unit10 = Offset_RAM_Unit10 - 33554432
        Offset_RAM_Unit11 = Convert.ToInt32(box_Units11.Text, 16) + 33554432
        Offset_Data_Unit11 = Offset_RAM_Unit11 - 33554432
        ' Write the CO of Unit x if selected option.
        FileOpen(1, Over_Arm.FileName, OpenMode.Binary, OpenAccess.Write)
        Try

            ' Binary mode makes FilePut's third argument a 1-based byte position, and an Integer is
            ' written as 4 bytes, so the units sit 4 bytes apart (&HF5, &HF9, &HFD and so on). Each
            ' slot shifts the whole run by &H80: unit n in slot s goes to CO_Offset + &HF5 + 4*(n-1) +
            ' &H80*(s-1). A value other than 1, 2 or 3 writes nothing, but the file is still closed
            ' and the message still shown.
            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    ' Example: with CO_Offset 0, unit 1 in slot 1 goes to byte 245, which is
                    ' zero-based offset 244.
                    FilePut(1, Offset_RAM_Unit1, CO_Offset + &HF5)
                Case 2
                    FilePut(1, Offset_RAM_Unit1, CO_Offset + &H175)
                Case 3
                    FilePut(1, Offset_RAM_Unit1, CO_Offset + &H1F5)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit2, CO_Offset + &HF9)
                Case 2
                    FilePut(1, Offset_RAM_Unit2, CO_Offset + &H179)
                Case 3
                    FilePut(1, Offset_RAM_Unit2, CO_Offset + &H1F9)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit3, CO_Offset + &HFD)
                Case 2
                    ' Slot 2, unit 3: &HF5 + 8 + &H80 = &H17D, which is byte 381.
                    FilePut(1, Offset_RAM_Unit3, CO_Offset + &H17D)
                Case 3
                    FilePut(1, Offset_RAM_Unit3, CO_Offset + &H1FD)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit4, CO_Offset + &H101)
                Case 2
                    FilePut(1, Offset_RAM_Unit4, CO_Offset + &H181)
                Case 3
                    FilePut(1, Offset_RAM_Unit4, CO_Offset + &H201)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit5, CO_Offset + &H105)
                Case 2
                    FilePut(1, Offset_RAM_Unit5, CO_Offset + &H185)
                Case 3
                    FilePut(1, Offset_RAM_Unit5, CO_Offset + &H205)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit6, CO_Offset + &H109)
                Case 2
                    FilePut(1, Offset_RAM_Unit6, CO_Offset + &H189)
                Case 3
                    FilePut(1, Offset_RAM_Unit6, CO_Offset + &H209)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit7, CO_Offset + &H10D)
                Case 2
                    FilePut(1, Offset_RAM_Unit7, CO_Offset + &H18D)
                Case 3
                    FilePut(1, Offset_RAM_Unit7, CO_Offset + &H20D)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit8, CO_Offset + &H111)
                Case 2
                    FilePut(1, Offset_RAM_Unit8, CO_Offset + &H191)
                Case 3
                    FilePut(1, Offset_RAM_Unit8, CO_Offset + &H211)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit9, CO_Offset + &H115)
                Case 2
                    FilePut(1, Offset_RAM_Unit9, CO_Offset + &H195)
                Case 3
                    FilePut(1, Offset_RAM_Unit9, CO_Offset + &H215)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit10, CO_Offset + &H119)
                Case 2
                    FilePut(1, Offset_RAM_Unit10, CO_Offset + &H199)
                Case 3
                    FilePut(1, Offset_RAM_Unit10, CO_Offset + &H219)
            End Select

            Select Case CType(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
                Case 1
                    FilePut(1, Offset_RAM_Unit11, CO_Offset + &H11D)
                Case 2
                    FilePut(1, Offset_RAM_Unit11, CO_Offset + &H19D)
                Case 3
                    ' Unit 11 in slot 3 is the last write, at &H21D, so the eleven 4-byte values of
                    ' one slot span bytes &HF5 to &H120 past CO_Offset.
                    FilePut(1, Offset_RAM_Unit11, CO_Offset + &H21D)
            End Select

        Finally
            ' Closing flushes and releases file number 1, which the next click opens again, also
            ' when a write above throws.
            FileClose(1)
        End Try
        ' Reached only after every write has succeeded; an exception earlier in the handler skips
        ' it.
        MessageBox.Show(Save_Message, Save_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' A click on a unit's name loads that row into the edit frame: its offset and its four shown
    ''' values. The rows' offset boxes stay disabled until Load Offsets, and until then a click
    ''' does nothing.
    ''' </summary>
    Private Sub text_Units_Click(sender As Object, e As EventArgs) Handles text_Units1.Click, text_Units2.Click,
        text_Units3.Click, text_Units4.Click, text_Units5.Click, text_Units6.Click, text_Units7.Click,
        text_Units8.Click, text_Units9.Click, text_Units10.Click, text_Units11.Click
        ' text_UnitsN names row N, whose controls are box_UnitsN, box_UnitsN_Fir and so on.
        Dim row As String = DirectCast(sender, Label).Name.Replace("text_", "box_")
        If Not frame_Units.Controls(row).Enabled Then Exit Sub

        box_Off.Text = frame_Units.Controls(row).Text
        number_Fir.Value = CInt(frame_Units.Controls(row & "_Fir").Text)
        number_Def.Value = CInt(frame_Units.Controls(row & "_Def").Text)
        number_Mov.Value = CInt(frame_Units.Controls(row & "_Mov").Text)
        number_Ran.Value = CInt(frame_Units.Controls(row & "_Ran").Text)
        number_Fir.Enabled = True
        number_Def.Enabled = True
        number_Mov.Enabled = True
        number_Ran.Enabled = True
        button_Save2.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the four edited values as Short at the unit's data offset, the positions +1, +3, +5
    ''' and +7 that button_Load_Click reads them from.
    ''' </summary>
    Private Sub button_Save2_Click(sender As Object, e As EventArgs) Handles button_Save2.Click
        unit_Edit(1) = number_Fir.Value
        unit_Edit(2) = number_Def.Value
        unit_Edit(3) = number_Mov.Value
        unit_Edit(4) = number_Ran.Value
        Offset_ARM9 = Convert.ToInt32(box_Off.Text, 16)

        FileOpen(1, Over_Arm.FileName, OpenMode.Binary, OpenAccess.Write)
        FilePut(1, unit_Edit(1), Offset_ARM9 + 1) 'Firepower.
        FilePut(1, unit_Edit(2), Offset_ARM9 + 3) 'Defense.
        FilePut(1, unit_Edit(3), Offset_ARM9 + 5) 'Movement.
        FilePut(1, unit_Edit(4), Offset_ARM9 + 7) 'Range.
        FileClose(1)
        MessageBox.Show(Save_Message, Save_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "Form Garbage I Didn't Write And Probably Never Will"

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' box_Units1 through box_Units11 each take one hex offset. Their numbers follow the write
    ''' order, not the order they are declared in.
    ''' </summary>
    Friend WithEvents box_Units1, box_Units11, box_Units10, box_Units9, box_Units8, box_Units7, box_Units6, box_Units5 As TextBox
    ''' <summary>
    ''' The last three unit boxes, read the same way as the rest.
    ''' </summary>
    Friend WithEvents box_Units4, box_Units3, box_Units2 As TextBox

#End Region

End Class
