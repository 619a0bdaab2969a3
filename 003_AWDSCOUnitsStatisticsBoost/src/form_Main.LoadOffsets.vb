Partial Public Class form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the Load button: it enables the editing controls, titles the unit frame for the
    ''' chosen game state, and reads eleven unit pointers from the CO's table in Over_Arm.FileName.
    ''' Each pointer becomes a file position shown in hex, and the four stat values at each position
    ''' are read and shown as decimals. All reads use file number 1, opened in Binary read mode.
    ''' Every position passed to FileGet is therefore 1-based, and each read takes as many bytes as
    ''' the target variable's declared type holds.
    ''' </summary>
    Private Sub button_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Load.Click

        'Enabling everything right now only so I can test the code for loading into the units.
        button_Save1.Enabled = True

        ' These boxes are enabled before anything is read, so they stay enabled even if a later
        ' step in this method throws.
        box_Units1.Enabled = True
        box_Units2.Enabled = True
        box_Units3.Enabled = True
        box_Units4.Enabled = True
        box_Units5.Enabled = True
        box_Units6.Enabled = True
        box_Units7.Enabled = True
        box_Units8.Enabled = True
        box_Units9.Enabled = True
        box_Units10.Enabled = True
        box_Units11.Enabled = True

        'Here it depends on if the player chooses to edit the key CO's current units or note.
        'It's unimportant what changes, load_CO_Offsets will always load the CO's current units offsets.
        Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            ' The Value of the selected list_When pair picks the state, and only 1, 2 and 3 are
            ' handled, so any other value leaves the frame caption as it was.
            Case 1
                ' The caption is Loaded1, then the CO name from drop_CO, then the suffix for this
                ' state; states 2 and 3 use Loaded3 and Loaded4 instead.
                frame_Units.Text = Loaded1 & drop_CO.Text & Loaded2
            Case 2
                frame_Units.Text = Loaded1 & drop_CO.Text & Loaded3
            Case 3
                frame_Units.Text = Loaded1 & drop_CO.Text & Loaded4
        End Select

        ' Every pointer read below uses CO_Offset, so this call has to stay ahead of FileOpen and
        ' those reads.
        list_CO.Load_CO_Offsets()

        'The reptitive part gets the current unit offsets for the CO.
        'It's the same code over and over. Only the number of the Unit en the offset of the CO and the name is changed.

        FileOpen(1, Over_Arm.FileName, OpenMode.Binary, OpenAccess.Read)
        Try
            ' Each of the eleven blocks repeats the same selection. The state picks the table base
            ' (245, 373 or 501, each 128 above the last), and the unit picks a slot 4 bytes apart,
            ' from +0 for Infantry to +40 for Bomb. With CO_Offset at 1000 and state 2, the Indirect
            ' Vehicle pointer is read at position 1000 + 373 + 8 = 1381. A value outside 1 to 3 skips
            ' the read and leaves the previous pointer in place.
            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                ' With CO_Offset at 1000, state 1 reads Infantry's pointer at position 1245, which is
                ' byte 1244 counting from zero.
                FileGet(1, Offset_RAM_Unit1, CO_Offset + 245 + 0) 'Defining Infatry.
            Case 2
                FileGet(1, Offset_RAM_Unit1, CO_Offset + 373 + 0) 'Defining Infatry.
            Case 3
                FileGet(1, Offset_RAM_Unit1, CO_Offset + 501 + 0) 'Defining Infatry.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit2, CO_Offset + 245 + 4) 'Defining Direct Vehicle.
            Case 2
                FileGet(1, Offset_RAM_Unit2, CO_Offset + 373 + 4) 'Defining Direct Vehicle.
            Case 3
                FileGet(1, Offset_RAM_Unit2, CO_Offset + 501 + 4) 'Defining Direct Vehicle.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit3, CO_Offset + 245 + 8) 'Defining Indirect Vehicle.
            Case 2
                FileGet(1, Offset_RAM_Unit3, CO_Offset + 373 + 8) 'Defining Indirect Vehicle.
            Case 3
                FileGet(1, Offset_RAM_Unit3, CO_Offset + 501 + 8) 'Defining Indirect Vehicle.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit4, CO_Offset + 245 + 12) 'Defining Planes.
            Case 2
                FileGet(1, Offset_RAM_Unit4, CO_Offset + 373 + 12) 'Defining Planes.
            Case 3
                FileGet(1, Offset_RAM_Unit4, CO_Offset + 501 + 12) 'Defining Planes.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit5, CO_Offset + 245 + 16) 'Defining Copter.
            Case 2
                FileGet(1, Offset_RAM_Unit5, CO_Offset + 373 + 16) 'Defining Copter.
            Case 3
                FileGet(1, Offset_RAM_Unit5, CO_Offset + 501 + 16) 'Defining Copter.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit6, CO_Offset + 245 + 20) 'Defining Navy.
            Case 2
                FileGet(1, Offset_RAM_Unit6, CO_Offset + 373 + 20) 'Defining Navy.
            Case 3
                FileGet(1, Offset_RAM_Unit6, CO_Offset + 501 + 20) 'Defining Navy.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit7, CO_Offset + 245 + 24) 'Defining Oozium.
            Case 2
                FileGet(1, Offset_RAM_Unit7, CO_Offset + 373 + 24) 'Defining Oozium.
            Case 3
                FileGet(1, Offset_RAM_Unit7, CO_Offset + 501 + 24) 'Defining Oozium.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit8, CO_Offset + 245 + 28) 'Defining Direct Commander.
            Case 2
                FileGet(1, Offset_RAM_Unit8, CO_Offset + 373 + 28) 'Defining Direct Commander.
            Case 3
                FileGet(1, Offset_RAM_Unit8, CO_Offset + 501 + 28) 'Defining Direct Commander.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit9, CO_Offset + 245 + 32) 'Defining Indirect Commander.
            Case 2
                FileGet(1, Offset_RAM_Unit9, CO_Offset + 373 + 32) 'Defining Indirect Commander.
            Case 3
                FileGet(1, Offset_RAM_Unit9, CO_Offset + 501 + 32) 'Defining Indirect Commander.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                FileGet(1, Offset_RAM_Unit10, CO_Offset + 245 + 36) 'Defining Transport.
            Case 2
                FileGet(1, Offset_RAM_Unit10, CO_Offset + 373 + 36) 'Defining Transport.
            Case 3
                FileGet(1, Offset_RAM_Unit10, CO_Offset + 501 + 36) 'Defining Transport.
            End Select

            Select Case DirectCast(list_When.SelectedItem, ItemData.ValueDescriptionPair).Value
            Case 1
                ' Bomb takes the last slot, +40, so each table's slots reach 40 bytes past its base,
                ' under the 128-byte gap between bases.
                FileGet(1, Offset_RAM_Unit11, CO_Offset + 245 + 40) 'Defining Bomb.
            Case 2
                FileGet(1, Offset_RAM_Unit11, CO_Offset + 373 + 40) 'Defining Bomb.
            Case 3
                FileGet(1, Offset_RAM_Unit11, CO_Offset + 501 + 40) 'Defining Bomb.
            End Select

            'Now I check for the data offset differences.
            Offset_Data_Unit1 = (Offset_RAM_Unit1 - 33554432)
            ' The line above subtracts 33554432 (&H2000000) from the stored pointer to get the file
            ' position. A pointer of &H2123456 gives &H123456, which Hex writes in uppercase without
            ' leading zeros as 123456. The sentinel checks further down compare against that text, not
            ' against the number.
            box_Units1.Text = Hex(Offset_Data_Unit1)
            Offset_Data_Unit2 = (Offset_RAM_Unit2 - 33554432)
            box_Units2.Text = Hex(Offset_Data_Unit2)
            Offset_Data_Unit3 = (Offset_RAM_Unit3 - 33554432)
            box_Units3.Text = Hex(Offset_Data_Unit3)
            Offset_Data_Unit4 = (Offset_RAM_Unit4 - 33554432)
            box_Units4.Text = Hex(Offset_Data_Unit4)
            Offset_Data_Unit5 = (Offset_RAM_Unit5 - 33554432)
            box_Units5.Text = Hex(Offset_Data_Unit5)
            Offset_Data_Unit6 = (Offset_RAM_Unit6 - 33554432)
            box_Units6.Text = Hex(Offset_Data_Unit6)
            Offset_Data_Unit7 = (Offset_RAM_Unit7 - 33554432)
            box_Units7.Text = Hex(Offset_Data_Unit7)
            Offset_Data_Unit8 = (Offset_RAM_Unit8 - 33554432)
            box_Units8.Text = Hex(Offset_Data_Unit8)
            Offset_Data_Unit9 = (Offset_RAM_Unit9 - 33554432)
            box_Units9.Text = Hex(Offset_Data_Unit9)
            Offset_Data_Unit10 = (Offset_RAM_Unit10 - 33554432)
            box_Units10.Text = Hex(Offset_Data_Unit10)
            Offset_Data_Unit11 = (Offset_RAM_Unit11 - 33554432)
            box_Units11.Text = Hex(Offset_Data_Unit11)

            ' Stats sit at positions +1, +3, +5 and +7 from the data offset. Because FileGet positions
            ' start at 1, these are bytes 0, 2, 4 and 6 of the unit record. With a data offset of
            ' &H123456, attack comes from position &H123457 and range from &H12345D. Only indexes 1 to
            ' 4 of each array are filled, and these reads run for every unit, even one whose offset is
            ' the sentinel handled below.
            FileGet(1, unit_Soldiers(1), Offset_Data_Unit1 + 1) 'Attack for Infantry.
            FileGet(1, unit_Soldiers(2), Offset_Data_Unit1 + 3) 'Defense for Infantry.
            FileGet(1, unit_Soldiers(3), Offset_Data_Unit1 + 5) 'Movement for Infantry.
            FileGet(1, unit_Soldiers(4), Offset_Data_Unit1 + 7) 'Range for Infantry.

            ' Same four-field layout as Infantry, starting from the Direct Vehicle data offset.
            FileGet(1, unit_Direct_Veh(1), Offset_Data_Unit2 + 1) 'Attack for Direct Vehicle.
            FileGet(1, unit_Direct_Veh(2), Offset_Data_Unit2 + 3) 'Defense for Direct Vehicle.
            FileGet(1, unit_Direct_Veh(3), Offset_Data_Unit2 + 5) 'Movement for Direct Vehicle.
            FileGet(1, unit_Direct_Veh(4), Offset_Data_Unit2 + 7) 'Range for Direct Vehicle.

            FileGet(1, unit_Indirect_Veh(1), Offset_Data_Unit3 + 1) 'Attack for Indirect Vehicle.
            FileGet(1, unit_Indirect_Veh(2), Offset_Data_Unit3 + 3) 'Defense for Indirect Vehicle.
            FileGet(1, unit_Indirect_Veh(3), Offset_Data_Unit3 + 5) 'Movement for Indirect Vehicle.
            FileGet(1, unit_Indirect_Veh(4), Offset_Data_Unit3 + 7) 'Range for Indirect Vehicle.

            FileGet(1, unit_Planes(1), Offset_Data_Unit4 + 1) 'Attack for Planes.
            FileGet(1, unit_Planes(2), Offset_Data_Unit4 + 3) 'Defense for Planes.
            FileGet(1, unit_Planes(3), Offset_Data_Unit4 + 5) 'Movement for Planes.
            FileGet(1, unit_Planes(4), Offset_Data_Unit4 + 7) 'Range for Planes.

            FileGet(1, unit_Copters(1), Offset_Data_Unit5 + 1) 'Attack for Copter.
            FileGet(1, unit_Copters(2), Offset_Data_Unit5 + 3) 'Defense for Copter.
            FileGet(1, unit_Copters(3), Offset_Data_Unit5 + 5) 'Movement for Copter.
            FileGet(1, unit_Copters(4), Offset_Data_Unit5 + 7) 'Range for Copter.

            FileGet(1, unit_Navy(1), Offset_Data_Unit6 + 1) 'Attack for Navy.
            FileGet(1, unit_Navy(2), Offset_Data_Unit6 + 3) 'Defense for Navy.
            FileGet(1, unit_Navy(3), Offset_Data_Unit6 + 5) 'Movement for Navy.
            FileGet(1, unit_Navy(4), Offset_Data_Unit6 + 7) 'Range for Navy.

            FileGet(1, unit_Oozium(1), Offset_Data_Unit7 + 1) 'Attack for Oozium.
            FileGet(1, unit_Oozium(2), Offset_Data_Unit7 + 3) 'Defense for Oozium.
            FileGet(1, unit_Oozium(3), Offset_Data_Unit7 + 5) 'Movement for Oozium.
            FileGet(1, unit_Oozium(4), Offset_Data_Unit7 + 7) 'Range for Oozium.

            FileGet(1, unit_Direct_Com(1), Offset_Data_Unit8 + 1) 'Attack for Direct Commander.
            FileGet(1, unit_Direct_Com(2), Offset_Data_Unit8 + 3) 'Defense for Direct Commander.
            FileGet(1, unit_Direct_Com(3), Offset_Data_Unit8 + 5) 'Movement for Direct Commander.
            FileGet(1, unit_Direct_Com(4), Offset_Data_Unit8 + 7) 'Range for Direct Commander.

            FileGet(1, unit_Indirect_Com(1), Offset_Data_Unit9 + 1) 'Attack for Indirect Commander.
            FileGet(1, unit_Indirect_Com(2), Offset_Data_Unit9 + 3) 'Defense for Indirect Commander.
            FileGet(1, unit_Indirect_Com(3), Offset_Data_Unit9 + 5) 'Movement for Indirect Commander.
            FileGet(1, unit_Indirect_Com(4), Offset_Data_Unit9 + 7) 'Range for Indirect Commander.

            FileGet(1, unit_Transport(1), Offset_Data_Unit10 + 1) 'Attack for Transport.
            FileGet(1, unit_Transport(2), Offset_Data_Unit10 + 3) 'Defense for Transport.
            FileGet(1, unit_Transport(3), Offset_Data_Unit10 + 5) 'Movement for Transport.
            FileGet(1, unit_Transport(4), Offset_Data_Unit10 + 7) 'Range for Transport.

            ' Bomb is read last; its values reach the screen only if its offset passes the sentinel
            ' check at the end.
            FileGet(1, unit_Bomb(1), Offset_Data_Unit11 + 1) 'Attack for Bomb.
            FileGet(1, unit_Bomb(2), Offset_Data_Unit11 + 3) 'Defense for Bomb.
            FileGet(1, unit_Bomb(3), Offset_Data_Unit11 + 5) 'Movement for Bomb.
            FileGet(1, unit_Bomb(4), Offset_Data_Unit11 + 7) 'Range for Bomb.

            'The code bellow is the same for all above. I get the stats of the data, and when it's invalid I change it to 0.

            If box_Units1.Text = "16E03C" Then
                ' A data offset whose hex text is exactly 16E03C is treated as having no valid stats,
                ' so the four boxes show 0 instead of what was read there. The match is on the string
                ' from Hex, so it depends on the uppercase form with no leading zeros.
                box_Units1_Fir.Text = "0"
                box_Units1_Def.Text = "0"
                box_Units1_Mov.Text = "0"
                box_Units1_Ran.Text = "0"
            Else
                ' CStr writes the stored value in decimal, so a stored value of &H0A shows as 10.
                box_Units1_Fir.Text = CStr(unit_Soldiers(1))
                box_Units1_Def.Text = CStr(unit_Soldiers(2))
                box_Units1_Mov.Text = CStr(unit_Soldiers(3))
                box_Units1_Ran.Text = CStr(unit_Soldiers(4))
            End If

            ' Each unit from here repeats the same test against its own location box, so a unit's
            ' stats are zeroed only when its own offset matches.
            If box_Units2.Text = "16E03C" Then
                box_Units2_Fir.Text = "0"
                box_Units2_Def.Text = "0"
                box_Units2_Mov.Text = "0"
                box_Units2_Ran.Text = "0"
            Else
                ' Direct Vehicle values come from unit_Direct_Veh, filled by the reads at its own data
                ' offset.
                box_Units2_Fir.Text = CStr(unit_Direct_Veh(1))
                box_Units2_Def.Text = CStr(unit_Direct_Veh(2))
                box_Units2_Mov.Text = CStr(unit_Direct_Veh(3))
                box_Units2_Ran.Text = CStr(unit_Direct_Veh(4))
            End If

            If box_Units3.Text = "16E03C" Then
                box_Units3_Fir.Text = "0"
                box_Units3_Def.Text = "0"
                box_Units3_Mov.Text = "0"
                box_Units3_Ran.Text = "0"
            Else
                box_Units3_Fir.Text = CStr(unit_Indirect_Veh(1))
                box_Units3_Def.Text = CStr(unit_Indirect_Veh(2))
                box_Units3_Mov.Text = CStr(unit_Indirect_Veh(3))
                box_Units3_Ran.Text = CStr(unit_Indirect_Veh(4))
            End If

            If box_Units4.Text = "16E03C" Then
                box_Units4_Fir.Text = "0"
                box_Units4_Def.Text = "0"
                box_Units4_Mov.Text = "0"
                box_Units4_Ran.Text = "0"
            Else
                box_Units4_Fir.Text = CStr(unit_Planes(1))
                box_Units4_Def.Text = CStr(unit_Planes(2))
                box_Units4_Mov.Text = CStr(unit_Planes(3))
                box_Units4_Ran.Text = CStr(unit_Planes(4))
            End If

            If box_Units5.Text = "16E03C" Then
                box_Units5_Fir.Text = "0"
                box_Units5_Def.Text = "0"
                box_Units5_Mov.Text = "0"
                box_Units5_Ran.Text = "0"
            Else
                box_Units5_Fir.Text = CStr(unit_Copters(1))
                box_Units5_Def.Text = CStr(unit_Copters(2))
                box_Units5_Mov.Text = CStr(unit_Copters(3))
                box_Units5_Ran.Text = CStr(unit_Copters(4))
            End If

            If box_Units6.Text = "16E03C" Then
                box_Units6_Fir.Text = "0"
                box_Units6_Def.Text = "0"
                box_Units6_Mov.Text = "0"
                box_Units6_Ran.Text = "0"
            Else
                box_Units6_Fir.Text = CStr(unit_Navy(1))
                box_Units6_Def.Text = CStr(unit_Navy(2))
                box_Units6_Mov.Text = CStr(unit_Navy(3))
                box_Units6_Ran.Text = CStr(unit_Navy(4))
            End If

            If box_Units7.Text = "16E03C" Then
                box_Units7_Fir.Text = "0"
                box_Units7_Def.Text = "0"
                box_Units7_Mov.Text = "0"
                box_Units7_Ran.Text = "0"
            Else
                box_Units7_Fir.Text = CStr(unit_Oozium(1))
                box_Units7_Def.Text = CStr(unit_Oozium(2))
                box_Units7_Mov.Text = CStr(unit_Oozium(3))
                box_Units7_Ran.Text = CStr(unit_Oozium(4))
            End If

            If box_Units8.Text = "16E03C" Then
                box_Units8_Fir.Text = "0"
                box_Units8_Def.Text = "0"
                box_Units8_Mov.Text = "0"
                box_Units8_Ran.Text = "0"
            Else
                box_Units8_Fir.Text = CStr(unit_Direct_Com(1))
                box_Units8_Def.Text = CStr(unit_Direct_Com(2))
                box_Units8_Mov.Text = CStr(unit_Direct_Com(3))
                box_Units8_Ran.Text = CStr(unit_Direct_Com(4))
            End If

            If box_Units9.Text = "16E03C" Then
                box_Units9_Fir.Text = "0"
                box_Units9_Def.Text = "0"
                box_Units9_Mov.Text = "0"
                box_Units9_Ran.Text = "0"
            Else
                box_Units9_Fir.Text = CStr(unit_Indirect_Com(1))
                box_Units9_Def.Text = CStr(unit_Indirect_Com(2))
                box_Units9_Mov.Text = CStr(unit_Indirect_Com(3))
                box_Units9_Ran.Text = CStr(unit_Indirect_Com(4))
            End If

            If box_Units10.Text = "16E03C" Then
                box_Units10_Fir.Text = "0"
                box_Units10_Def.Text = "0"
                box_Units10_Mov.Text = "0"
                box_Units10_Ran.Text = "0"
            Else
                box_Units10_Fir.Text = CStr(unit_Transport(1))
                box_Units10_Def.Text = CStr(unit_Transport(2))
                box_Units10_Mov.Text = CStr(unit_Transport(3))
                box_Units10_Ran.Text = CStr(unit_Transport(4))
            End If

            ' Bomb is the last check; after it the stats for all eleven units are on screen.
            If box_Units11.Text = "16E03C" Then
                box_Units11_Fir.Text = "0"
                box_Units11_Def.Text = "0"
                box_Units11_Mov.Text = "0"
                box_Units11_Ran.Text = "0"
            Else
                box_Units11_Fir.Text = CStr(unit_Bomb(1))
                box_Units11_Def.Text = CStr(unit_Bomb(2))
                box_Units11_Mov.Text = CStr(unit_Bomb(3))
                box_Units11_Ran.Text = CStr(unit_Bomb(4))
            End If

        Finally
            ' File number 1 is held from FileOpen until here, the only close in this method, so
            ' every read above has to come before it. Finally closes it even when a read throws,
            ' so that the next load can open it again.
            FileClose(1)
        End Try

    End Sub

    ''' <summary>
    ''' Filters typed characters for all eleven offset boxes, box_Units1 to box_Units11. A
    ''' character passes when its uppercase form is a hex digit or when it is backspace. Lowercase
    ''' letters pass but are kept as typed, not converted.
    ''' </summary>
    Private Sub box_Units1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles box_Units1.KeyPress,
        box_Units2.KeyPress, box_Units3.KeyPress, box_Units4.KeyPress, box_Units5.KeyPress, box_Units6.KeyPress,
        box_Units7.KeyPress, box_Units8.KeyPress, box_Units9.KeyPress, box_Units10.KeyPress, box_Units11.KeyPress
        If Not "0123456789ABCDEF".Contains(Char.ToUpper(e.KeyChar)) AndAlso e.KeyChar <> vbBack Then
            e.Handled = True
            ' Setting Handled stops the box from taking the character, and the beep tells the user
            ' the key was refused.
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub


End Class
