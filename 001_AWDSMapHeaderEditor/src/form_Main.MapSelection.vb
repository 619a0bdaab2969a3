' Refreshes the main form's header controls to match the map chosen in list_Map. The form keeps
' parallel per-map arrays with one entry per map, and list_Map's selected position is stored in
' Map_Selected and used as the index into all of them. Stored codes become drop-down positions
' through Select Case tables. Plain counts go into text boxes with an upper display cap, and the
' offset, dialog, name and list fields are shown in hexadecimal. Once all controls hold the new
' map's values, the overlay button's Click handler is triggered.
Partial Public Class form_Main
    Inherits Form

    ''' <summary>
    ''' Runs on each change of list_Map's selection. Nothing is read from the controls here: every
    ''' value comes from the per-map arrays, so whatever the controls showed before is overwritten
    ''' by the values stored for the newly chosen map. The steps are independent of each other
    ''' except the final overlay click, which has to stay last.
    ''' </summary>
    Private Sub list_Map_SelectedIndexChanged(sender As Object, e As EventArgs) Handles list_Map.SelectedIndexChanged
        'Updates textboxes when map is changed
        Map_Selected = list_Map.SelectedIndex
        ' The CO table turns a stored code into a list position in two runs. Codes 0 to 28 map to
        ' the same position, and codes 129 to 155 map to the code minus 100. For example, a stored
        ' 5 selects entry 5 and a stored 140 selects entry 40, so drop_CO1 needs 56 entries,
        ' positions 0 to 55, laid out in that order.
        Select Case CO_P1(Map_Selected)
            Case 0 : drop_CO1.SelectedIndex = 0
            Case 1 : drop_CO1.SelectedIndex = 1
            Case 2 : drop_CO1.SelectedIndex = 2
            Case 3 : drop_CO1.SelectedIndex = 3
            Case 4 : drop_CO1.SelectedIndex = 4
            Case 5 : drop_CO1.SelectedIndex = 5
            Case 6 : drop_CO1.SelectedIndex = 6
            Case 7 : drop_CO1.SelectedIndex = 7
            Case 8 : drop_CO1.SelectedIndex = 8
            Case 9 : drop_CO1.SelectedIndex = 9
            Case 10 : drop_CO1.SelectedIndex = 10
            Case 11 : drop_CO1.SelectedIndex = 11
            Case 12 : drop_CO1.SelectedIndex = 12
            Case 13 : drop_CO1.SelectedIndex = 13
            Case 14 : drop_CO1.SelectedIndex = 14
            Case 15 : drop_CO1.SelectedIndex = 15
            Case 16 : drop_CO1.SelectedIndex = 16
            Case 17 : drop_CO1.SelectedIndex = 17
            Case 18 : drop_CO1.SelectedIndex = 18
            Case 19 : drop_CO1.SelectedIndex = 19
            Case 20 : drop_CO1.SelectedIndex = 20
            Case 21 : drop_CO1.SelectedIndex = 21
            Case 22 : drop_CO1.SelectedIndex = 22
            Case 23 : drop_CO1.SelectedIndex = 23
            Case 24 : drop_CO1.SelectedIndex = 24
            Case 25 : drop_CO1.SelectedIndex = 25
            Case 26 : drop_CO1.SelectedIndex = 26
            Case 27 : drop_CO1.SelectedIndex = 27
            Case 28 : drop_CO1.SelectedIndex = 28
            ' The second run starts here. Code 129 lands on position 29, right after 28 lands on
            ' 28, so the list positions continue without a gap even though the codes jump from 28
            ' to 129.
            Case 129 : drop_CO1.SelectedIndex = 29
            Case 130 : drop_CO1.SelectedIndex = 30
            Case 131 : drop_CO1.SelectedIndex = 31
            Case 132 : drop_CO1.SelectedIndex = 32
            Case 133 : drop_CO1.SelectedIndex = 33
            Case 134 : drop_CO1.SelectedIndex = 34
            Case 135 : drop_CO1.SelectedIndex = 35
            Case 136 : drop_CO1.SelectedIndex = 36
            Case 137 : drop_CO1.SelectedIndex = 37
            Case 138 : drop_CO1.SelectedIndex = 38
            Case 139 : drop_CO1.SelectedIndex = 39
            Case 140 : drop_CO1.SelectedIndex = 40
            Case 141 : drop_CO1.SelectedIndex = 41
            Case 142 : drop_CO1.SelectedIndex = 42
            Case 143 : drop_CO1.SelectedIndex = 43
            Case 144 : drop_CO1.SelectedIndex = 44
            Case 145 : drop_CO1.SelectedIndex = 45
            Case 146 : drop_CO1.SelectedIndex = 46
            Case 147 : drop_CO1.SelectedIndex = 47
            Case 148 : drop_CO1.SelectedIndex = 48
            Case 149 : drop_CO1.SelectedIndex = 49
            Case 150 : drop_CO1.SelectedIndex = 50
            Case 151 : drop_CO1.SelectedIndex = 51
            Case 152 : drop_CO1.SelectedIndex = 52
            Case 153 : drop_CO1.SelectedIndex = 53
            Case 154 : drop_CO1.SelectedIndex = 54
            Case 155 : drop_CO1.SelectedIndex = 55
            ' Any code outside both runs, such as 29 to 128 or anything above 155, falls here and
            ' shows the first entry, so on screen it looks the same as a stored 0.
            Case Else : drop_CO1.SelectedIndex = 0
        End Select
        ' This is the same code-to-position table as for CO_P1, applied to the second slot. The
        ' four CO blocks and the four Partner blocks all repeat it, so a change to the code list
        ' has to be made in all eight.
        Select Case CO_P2(Map_Selected)
            Case 0 : drop_CO2.SelectedIndex = 0
            Case 1 : drop_CO2.SelectedIndex = 1
            Case 2 : drop_CO2.SelectedIndex = 2
            Case 3 : drop_CO2.SelectedIndex = 3
            Case 4 : drop_CO2.SelectedIndex = 4
            Case 5 : drop_CO2.SelectedIndex = 5
            Case 6 : drop_CO2.SelectedIndex = 6
            Case 7 : drop_CO2.SelectedIndex = 7
            Case 8 : drop_CO2.SelectedIndex = 8
            Case 9 : drop_CO2.SelectedIndex = 9
            Case 10 : drop_CO2.SelectedIndex = 10
            Case 11 : drop_CO2.SelectedIndex = 11
            Case 12 : drop_CO2.SelectedIndex = 12
            Case 13 : drop_CO2.SelectedIndex = 13
            Case 14 : drop_CO2.SelectedIndex = 14
            Case 15 : drop_CO2.SelectedIndex = 15
            Case 16 : drop_CO2.SelectedIndex = 16
            Case 17 : drop_CO2.SelectedIndex = 17
            Case 18 : drop_CO2.SelectedIndex = 18
            Case 19 : drop_CO2.SelectedIndex = 19
            Case 20 : drop_CO2.SelectedIndex = 20
            Case 21 : drop_CO2.SelectedIndex = 21
            Case 22 : drop_CO2.SelectedIndex = 22
            Case 23 : drop_CO2.SelectedIndex = 23
            Case 24 : drop_CO2.SelectedIndex = 24
            Case 25 : drop_CO2.SelectedIndex = 25
            Case 26 : drop_CO2.SelectedIndex = 26
            Case 27 : drop_CO2.SelectedIndex = 27
            Case 28 : drop_CO2.SelectedIndex = 28
            ' As in the first slot, codes 129 to 155 become positions 29 to 55 by subtracting 100;
            ' for example, a stored 150 shows entry 50.
            Case 129 : drop_CO2.SelectedIndex = 29
            Case 130 : drop_CO2.SelectedIndex = 30
            Case 131 : drop_CO2.SelectedIndex = 31
            Case 132 : drop_CO2.SelectedIndex = 32
            Case 133 : drop_CO2.SelectedIndex = 33
            Case 134 : drop_CO2.SelectedIndex = 34
            Case 135 : drop_CO2.SelectedIndex = 35
            Case 136 : drop_CO2.SelectedIndex = 36
            Case 137 : drop_CO2.SelectedIndex = 37
            Case 138 : drop_CO2.SelectedIndex = 38
            Case 139 : drop_CO2.SelectedIndex = 39
            Case 140 : drop_CO2.SelectedIndex = 40
            Case 141 : drop_CO2.SelectedIndex = 41
            Case 142 : drop_CO2.SelectedIndex = 42
            Case 143 : drop_CO2.SelectedIndex = 43
            Case 144 : drop_CO2.SelectedIndex = 44
            Case 145 : drop_CO2.SelectedIndex = 45
            Case 146 : drop_CO2.SelectedIndex = 46
            Case 147 : drop_CO2.SelectedIndex = 47
            Case 148 : drop_CO2.SelectedIndex = 48
            Case 149 : drop_CO2.SelectedIndex = 49
            Case 150 : drop_CO2.SelectedIndex = 50
            Case 151 : drop_CO2.SelectedIndex = 51
            Case 152 : drop_CO2.SelectedIndex = 52
            Case 153 : drop_CO2.SelectedIndex = 53
            Case 154 : drop_CO2.SelectedIndex = 54
            Case 155 : drop_CO2.SelectedIndex = 55
            ' Unlisted codes for the second slot also fall back to entry 0, indistinguishable from
            ' a stored 0.
            Case Else : drop_CO2.SelectedIndex = 0
        End Select
        ' The third CO slot uses the identical table, so drop_CO3 must carry the same 56 entries
        ' in the same order as drop_CO1.
        Select Case CO_P3(Map_Selected)
            Case 0 : drop_CO3.SelectedIndex = 0
            Case 1 : drop_CO3.SelectedIndex = 1
            Case 2 : drop_CO3.SelectedIndex = 2
            Case 3 : drop_CO3.SelectedIndex = 3
            Case 4 : drop_CO3.SelectedIndex = 4
            Case 5 : drop_CO3.SelectedIndex = 5
            Case 6 : drop_CO3.SelectedIndex = 6
            Case 7 : drop_CO3.SelectedIndex = 7
            Case 8 : drop_CO3.SelectedIndex = 8
            Case 9 : drop_CO3.SelectedIndex = 9
            Case 10 : drop_CO3.SelectedIndex = 10
            Case 11 : drop_CO3.SelectedIndex = 11
            Case 12 : drop_CO3.SelectedIndex = 12
            Case 13 : drop_CO3.SelectedIndex = 13
            Case 14 : drop_CO3.SelectedIndex = 14
            Case 15 : drop_CO3.SelectedIndex = 15
            Case 16 : drop_CO3.SelectedIndex = 16
            Case 17 : drop_CO3.SelectedIndex = 17
            Case 18 : drop_CO3.SelectedIndex = 18
            Case 19 : drop_CO3.SelectedIndex = 19
            Case 20 : drop_CO3.SelectedIndex = 20
            Case 21 : drop_CO3.SelectedIndex = 21
            Case 22 : drop_CO3.SelectedIndex = 22
            Case 23 : drop_CO3.SelectedIndex = 23
            Case 24 : drop_CO3.SelectedIndex = 24
            Case 25 : drop_CO3.SelectedIndex = 25
            Case 26 : drop_CO3.SelectedIndex = 26
            Case 27 : drop_CO3.SelectedIndex = 27
            Case 28 : drop_CO3.SelectedIndex = 28
            ' A stored 129 selects position 29 here as well; a stored 100 has no case and drops to
            ' the Else branch.
            Case 129 : drop_CO3.SelectedIndex = 29
            Case 130 : drop_CO3.SelectedIndex = 30
            Case 131 : drop_CO3.SelectedIndex = 31
            Case 132 : drop_CO3.SelectedIndex = 32
            Case 133 : drop_CO3.SelectedIndex = 33
            Case 134 : drop_CO3.SelectedIndex = 34
            Case 135 : drop_CO3.SelectedIndex = 35
            Case 136 : drop_CO3.SelectedIndex = 36
            Case 137 : drop_CO3.SelectedIndex = 37
            Case 138 : drop_CO3.SelectedIndex = 38
            Case 139 : drop_CO3.SelectedIndex = 39
            Case 140 : drop_CO3.SelectedIndex = 40
            Case 141 : drop_CO3.SelectedIndex = 41
            Case 142 : drop_CO3.SelectedIndex = 42
            Case 143 : drop_CO3.SelectedIndex = 43
            Case 144 : drop_CO3.SelectedIndex = 44
            Case 145 : drop_CO3.SelectedIndex = 45
            Case 146 : drop_CO3.SelectedIndex = 46
            Case 147 : drop_CO3.SelectedIndex = 47
            Case 148 : drop_CO3.SelectedIndex = 48
            Case 149 : drop_CO3.SelectedIndex = 49
            Case 150 : drop_CO3.SelectedIndex = 50
            Case 151 : drop_CO3.SelectedIndex = 51
            Case 152 : drop_CO3.SelectedIndex = 52
            Case 153 : drop_CO3.SelectedIndex = 53
            Case 154 : drop_CO3.SelectedIndex = 54
            Case 155 : drop_CO3.SelectedIndex = 55
            ' The third slot's fallback is again entry 0.
            Case Else : drop_CO3.SelectedIndex = 0
        End Select
        ' The fourth CO slot uses the identical table. Taken with the three blocks above, the CO
        ' arrays decide all four CO drop-downs on every map change.
        Select Case CO_P4(Map_Selected)
            Case 0 : drop_CO4.SelectedIndex = 0
            Case 1 : drop_CO4.SelectedIndex = 1
            Case 2 : drop_CO4.SelectedIndex = 2
            Case 3 : drop_CO4.SelectedIndex = 3
            Case 4 : drop_CO4.SelectedIndex = 4
            Case 5 : drop_CO4.SelectedIndex = 5
            Case 6 : drop_CO4.SelectedIndex = 6
            Case 7 : drop_CO4.SelectedIndex = 7
            Case 8 : drop_CO4.SelectedIndex = 8
            Case 9 : drop_CO4.SelectedIndex = 9
            Case 10 : drop_CO4.SelectedIndex = 10
            Case 11 : drop_CO4.SelectedIndex = 11
            Case 12 : drop_CO4.SelectedIndex = 12
            Case 13 : drop_CO4.SelectedIndex = 13
            Case 14 : drop_CO4.SelectedIndex = 14
            Case 15 : drop_CO4.SelectedIndex = 15
            Case 16 : drop_CO4.SelectedIndex = 16
            Case 17 : drop_CO4.SelectedIndex = 17
            Case 18 : drop_CO4.SelectedIndex = 18
            Case 19 : drop_CO4.SelectedIndex = 19
            Case 20 : drop_CO4.SelectedIndex = 20
            Case 21 : drop_CO4.SelectedIndex = 21
            Case 22 : drop_CO4.SelectedIndex = 22
            Case 23 : drop_CO4.SelectedIndex = 23
            Case 24 : drop_CO4.SelectedIndex = 24
            Case 25 : drop_CO4.SelectedIndex = 25
            Case 26 : drop_CO4.SelectedIndex = 26
            Case 27 : drop_CO4.SelectedIndex = 27
            Case 28 : drop_CO4.SelectedIndex = 28
            ' Codes 129 to 155 in the fourth slot become positions 29 to 55, e.g. 133 shows entry
            ' 33.
            Case 129 : drop_CO4.SelectedIndex = 29
            Case 130 : drop_CO4.SelectedIndex = 30
            Case 131 : drop_CO4.SelectedIndex = 31
            Case 132 : drop_CO4.SelectedIndex = 32
            Case 133 : drop_CO4.SelectedIndex = 33
            Case 134 : drop_CO4.SelectedIndex = 34
            Case 135 : drop_CO4.SelectedIndex = 35
            Case 136 : drop_CO4.SelectedIndex = 36
            Case 137 : drop_CO4.SelectedIndex = 37
            Case 138 : drop_CO4.SelectedIndex = 38
            Case 139 : drop_CO4.SelectedIndex = 39
            Case 140 : drop_CO4.SelectedIndex = 40
            Case 141 : drop_CO4.SelectedIndex = 41
            Case 142 : drop_CO4.SelectedIndex = 42
            Case 143 : drop_CO4.SelectedIndex = 43
            Case 144 : drop_CO4.SelectedIndex = 44
            Case 145 : drop_CO4.SelectedIndex = 45
            Case 146 : drop_CO4.SelectedIndex = 46
            Case 147 : drop_CO4.SelectedIndex = 47
            Case 148 : drop_CO4.SelectedIndex = 48
            Case 149 : drop_CO4.SelectedIndex = 49
            Case 150 : drop_CO4.SelectedIndex = 50
            Case 151 : drop_CO4.SelectedIndex = 51
            Case 152 : drop_CO4.SelectedIndex = 52
            Case 153 : drop_CO4.SelectedIndex = 53
            Case 154 : drop_CO4.SelectedIndex = 54
            Case 155 : drop_CO4.SelectedIndex = 55
            ' Codes 29 to 128 and anything above 155 show entry 0 for the fourth slot too.
            Case Else : drop_CO4.SelectedIndex = 0
        End Select
        ' The Partner slots reuse the CO table exactly. For example, a stored 155 selects entry 55
        ' and a stored 28 selects entry 28, so each partner drop-down must carry the same 56-entry
        ' list as the CO drop-downs, or the same code would show a different entry.
        Select Case Partner_P1(Map_Selected)
            Case 0 : drop_Partner1.SelectedIndex = 0
            Case 1 : drop_Partner1.SelectedIndex = 1
            Case 2 : drop_Partner1.SelectedIndex = 2
            Case 3 : drop_Partner1.SelectedIndex = 3
            Case 4 : drop_Partner1.SelectedIndex = 4
            Case 5 : drop_Partner1.SelectedIndex = 5
            Case 6 : drop_Partner1.SelectedIndex = 6
            Case 7 : drop_Partner1.SelectedIndex = 7
            Case 8 : drop_Partner1.SelectedIndex = 8
            Case 9 : drop_Partner1.SelectedIndex = 9
            Case 10 : drop_Partner1.SelectedIndex = 10
            Case 11 : drop_Partner1.SelectedIndex = 11
            Case 12 : drop_Partner1.SelectedIndex = 12
            Case 13 : drop_Partner1.SelectedIndex = 13
            Case 14 : drop_Partner1.SelectedIndex = 14
            Case 15 : drop_Partner1.SelectedIndex = 15
            Case 16 : drop_Partner1.SelectedIndex = 16
            Case 17 : drop_Partner1.SelectedIndex = 17
            Case 18 : drop_Partner1.SelectedIndex = 18
            Case 19 : drop_Partner1.SelectedIndex = 19
            Case 20 : drop_Partner1.SelectedIndex = 20
            Case 21 : drop_Partner1.SelectedIndex = 21
            Case 22 : drop_Partner1.SelectedIndex = 22
            Case 23 : drop_Partner1.SelectedIndex = 23
            Case 24 : drop_Partner1.SelectedIndex = 24
            Case 25 : drop_Partner1.SelectedIndex = 25
            Case 26 : drop_Partner1.SelectedIndex = 26
            Case 27 : drop_Partner1.SelectedIndex = 27
            Case 28 : drop_Partner1.SelectedIndex = 28
            ' As for the CO slots, 129 lands on position 29 and each later code adds one position.
            Case 129 : drop_Partner1.SelectedIndex = 29
            Case 130 : drop_Partner1.SelectedIndex = 30
            Case 131 : drop_Partner1.SelectedIndex = 31
            Case 132 : drop_Partner1.SelectedIndex = 32
            Case 133 : drop_Partner1.SelectedIndex = 33
            Case 134 : drop_Partner1.SelectedIndex = 34
            Case 135 : drop_Partner1.SelectedIndex = 35
            Case 136 : drop_Partner1.SelectedIndex = 36
            Case 137 : drop_Partner1.SelectedIndex = 37
            Case 138 : drop_Partner1.SelectedIndex = 38
            Case 139 : drop_Partner1.SelectedIndex = 39
            Case 140 : drop_Partner1.SelectedIndex = 40
            Case 141 : drop_Partner1.SelectedIndex = 41
            Case 142 : drop_Partner1.SelectedIndex = 42
            Case 143 : drop_Partner1.SelectedIndex = 43
            Case 144 : drop_Partner1.SelectedIndex = 44
            Case 145 : drop_Partner1.SelectedIndex = 45
            Case 146 : drop_Partner1.SelectedIndex = 46
            Case 147 : drop_Partner1.SelectedIndex = 47
            Case 148 : drop_Partner1.SelectedIndex = 48
            Case 149 : drop_Partner1.SelectedIndex = 49
            Case 150 : drop_Partner1.SelectedIndex = 50
            Case 151 : drop_Partner1.SelectedIndex = 51
            Case 152 : drop_Partner1.SelectedIndex = 52
            Case 153 : drop_Partner1.SelectedIndex = 53
            Case 154 : drop_Partner1.SelectedIndex = 54
            Case 155 : drop_Partner1.SelectedIndex = 55
            ' An unknown partner code shows entry 0 just like an unknown CO code.
            Case Else : drop_Partner1.SelectedIndex = 0
        End Select
        ' The second partner slot uses the same table; a stored 141 would show entry 41.
        Select Case Partner_P2(Map_Selected)
            Case 0 : drop_Partner2.SelectedIndex = 0
            Case 1 : drop_Partner2.SelectedIndex = 1
            Case 2 : drop_Partner2.SelectedIndex = 2
            Case 3 : drop_Partner2.SelectedIndex = 3
            Case 4 : drop_Partner2.SelectedIndex = 4
            Case 5 : drop_Partner2.SelectedIndex = 5
            Case 6 : drop_Partner2.SelectedIndex = 6
            Case 7 : drop_Partner2.SelectedIndex = 7
            Case 8 : drop_Partner2.SelectedIndex = 8
            Case 9 : drop_Partner2.SelectedIndex = 9
            Case 10 : drop_Partner2.SelectedIndex = 10
            Case 11 : drop_Partner2.SelectedIndex = 11
            Case 12 : drop_Partner2.SelectedIndex = 12
            Case 13 : drop_Partner2.SelectedIndex = 13
            Case 14 : drop_Partner2.SelectedIndex = 14
            Case 15 : drop_Partner2.SelectedIndex = 15
            Case 16 : drop_Partner2.SelectedIndex = 16
            Case 17 : drop_Partner2.SelectedIndex = 17
            Case 18 : drop_Partner2.SelectedIndex = 18
            Case 19 : drop_Partner2.SelectedIndex = 19
            Case 20 : drop_Partner2.SelectedIndex = 20
            Case 21 : drop_Partner2.SelectedIndex = 21
            Case 22 : drop_Partner2.SelectedIndex = 22
            Case 23 : drop_Partner2.SelectedIndex = 23
            Case 24 : drop_Partner2.SelectedIndex = 24
            Case 25 : drop_Partner2.SelectedIndex = 25
            Case 26 : drop_Partner2.SelectedIndex = 26
            Case 27 : drop_Partner2.SelectedIndex = 27
            Case 28 : drop_Partner2.SelectedIndex = 28
            ' Subtracting 100 gives the position for codes 129 to 155 in this slot.
            Case 129 : drop_Partner2.SelectedIndex = 29
            Case 130 : drop_Partner2.SelectedIndex = 30
            Case 131 : drop_Partner2.SelectedIndex = 31
            Case 132 : drop_Partner2.SelectedIndex = 32
            Case 133 : drop_Partner2.SelectedIndex = 33
            Case 134 : drop_Partner2.SelectedIndex = 34
            Case 135 : drop_Partner2.SelectedIndex = 35
            Case 136 : drop_Partner2.SelectedIndex = 36
            Case 137 : drop_Partner2.SelectedIndex = 37
            Case 138 : drop_Partner2.SelectedIndex = 38
            Case 139 : drop_Partner2.SelectedIndex = 39
            Case 140 : drop_Partner2.SelectedIndex = 40
            Case 141 : drop_Partner2.SelectedIndex = 41
            Case 142 : drop_Partner2.SelectedIndex = 42
            Case 143 : drop_Partner2.SelectedIndex = 43
            Case 144 : drop_Partner2.SelectedIndex = 44
            Case 145 : drop_Partner2.SelectedIndex = 45
            Case 146 : drop_Partner2.SelectedIndex = 46
            Case 147 : drop_Partner2.SelectedIndex = 47
            Case 148 : drop_Partner2.SelectedIndex = 48
            Case 149 : drop_Partner2.SelectedIndex = 49
            Case 150 : drop_Partner2.SelectedIndex = 50
            Case 151 : drop_Partner2.SelectedIndex = 51
            Case 152 : drop_Partner2.SelectedIndex = 52
            Case 153 : drop_Partner2.SelectedIndex = 53
            Case 154 : drop_Partner2.SelectedIndex = 54
            Case 155 : drop_Partner2.SelectedIndex = 55
            ' Fallback for the second partner slot is entry 0.
            Case Else : drop_Partner2.SelectedIndex = 0
        End Select
        ' The third partner slot uses the same table and the same 56-entry layout.
        Select Case Partner_P3(Map_Selected)
            Case 0 : drop_Partner3.SelectedIndex = 0
            Case 1 : drop_Partner3.SelectedIndex = 1
            Case 2 : drop_Partner3.SelectedIndex = 2
            Case 3 : drop_Partner3.SelectedIndex = 3
            Case 4 : drop_Partner3.SelectedIndex = 4
            Case 5 : drop_Partner3.SelectedIndex = 5
            Case 6 : drop_Partner3.SelectedIndex = 6
            Case 7 : drop_Partner3.SelectedIndex = 7
            Case 8 : drop_Partner3.SelectedIndex = 8
            Case 9 : drop_Partner3.SelectedIndex = 9
            Case 10 : drop_Partner3.SelectedIndex = 10
            Case 11 : drop_Partner3.SelectedIndex = 11
            Case 12 : drop_Partner3.SelectedIndex = 12
            Case 13 : drop_Partner3.SelectedIndex = 13
            Case 14 : drop_Partner3.SelectedIndex = 14
            Case 15 : drop_Partner3.SelectedIndex = 15
            Case 16 : drop_Partner3.SelectedIndex = 16
            Case 17 : drop_Partner3.SelectedIndex = 17
            Case 18 : drop_Partner3.SelectedIndex = 18
            Case 19 : drop_Partner3.SelectedIndex = 19
            Case 20 : drop_Partner3.SelectedIndex = 20
            Case 21 : drop_Partner3.SelectedIndex = 21
            Case 22 : drop_Partner3.SelectedIndex = 22
            Case 23 : drop_Partner3.SelectedIndex = 23
            Case 24 : drop_Partner3.SelectedIndex = 24
            Case 25 : drop_Partner3.SelectedIndex = 25
            Case 26 : drop_Partner3.SelectedIndex = 26
            Case 27 : drop_Partner3.SelectedIndex = 27
            Case 28 : drop_Partner3.SelectedIndex = 28
            ' Code 129 again lands on position 29.
            Case 129 : drop_Partner3.SelectedIndex = 29
            Case 130 : drop_Partner3.SelectedIndex = 30
            Case 131 : drop_Partner3.SelectedIndex = 31
            Case 132 : drop_Partner3.SelectedIndex = 32
            Case 133 : drop_Partner3.SelectedIndex = 33
            Case 134 : drop_Partner3.SelectedIndex = 34
            Case 135 : drop_Partner3.SelectedIndex = 35
            Case 136 : drop_Partner3.SelectedIndex = 36
            Case 137 : drop_Partner3.SelectedIndex = 37
            Case 138 : drop_Partner3.SelectedIndex = 38
            Case 139 : drop_Partner3.SelectedIndex = 39
            Case 140 : drop_Partner3.SelectedIndex = 40
            Case 141 : drop_Partner3.SelectedIndex = 41
            Case 142 : drop_Partner3.SelectedIndex = 42
            Case 143 : drop_Partner3.SelectedIndex = 43
            Case 144 : drop_Partner3.SelectedIndex = 44
            Case 145 : drop_Partner3.SelectedIndex = 45
            Case 146 : drop_Partner3.SelectedIndex = 46
            Case 147 : drop_Partner3.SelectedIndex = 47
            Case 148 : drop_Partner3.SelectedIndex = 48
            Case 149 : drop_Partner3.SelectedIndex = 49
            Case 150 : drop_Partner3.SelectedIndex = 50
            Case 151 : drop_Partner3.SelectedIndex = 51
            Case 152 : drop_Partner3.SelectedIndex = 52
            Case 153 : drop_Partner3.SelectedIndex = 53
            Case 154 : drop_Partner3.SelectedIndex = 54
            Case 155 : drop_Partner3.SelectedIndex = 55
            ' An out-of-range code in the third partner slot shows entry 0.
            Case Else : drop_Partner3.SelectedIndex = 0
        End Select
        ' The fourth partner slot is the last block using the two-run table; everything after it
        ' uses smaller, differently based tables.
        Select Case Partner_P4(Map_Selected)
            Case 0 : drop_Partner4.SelectedIndex = 0
            Case 1 : drop_Partner4.SelectedIndex = 1
            Case 2 : drop_Partner4.SelectedIndex = 2
            Case 3 : drop_Partner4.SelectedIndex = 3
            Case 4 : drop_Partner4.SelectedIndex = 4
            Case 5 : drop_Partner4.SelectedIndex = 5
            Case 6 : drop_Partner4.SelectedIndex = 6
            Case 7 : drop_Partner4.SelectedIndex = 7
            Case 8 : drop_Partner4.SelectedIndex = 8
            Case 9 : drop_Partner4.SelectedIndex = 9
            Case 10 : drop_Partner4.SelectedIndex = 10
            Case 11 : drop_Partner4.SelectedIndex = 11
            Case 12 : drop_Partner4.SelectedIndex = 12
            Case 13 : drop_Partner4.SelectedIndex = 13
            Case 14 : drop_Partner4.SelectedIndex = 14
            Case 15 : drop_Partner4.SelectedIndex = 15
            Case 16 : drop_Partner4.SelectedIndex = 16
            Case 17 : drop_Partner4.SelectedIndex = 17
            Case 18 : drop_Partner4.SelectedIndex = 18
            Case 19 : drop_Partner4.SelectedIndex = 19
            Case 20 : drop_Partner4.SelectedIndex = 20
            Case 21 : drop_Partner4.SelectedIndex = 21
            Case 22 : drop_Partner4.SelectedIndex = 22
            Case 23 : drop_Partner4.SelectedIndex = 23
            Case 24 : drop_Partner4.SelectedIndex = 24
            Case 25 : drop_Partner4.SelectedIndex = 25
            Case 26 : drop_Partner4.SelectedIndex = 26
            Case 27 : drop_Partner4.SelectedIndex = 27
            Case 28 : drop_Partner4.SelectedIndex = 28
            ' Codes 129 to 155 become positions 29 to 55 here too.
            Case 129 : drop_Partner4.SelectedIndex = 29
            Case 130 : drop_Partner4.SelectedIndex = 30
            Case 131 : drop_Partner4.SelectedIndex = 31
            Case 132 : drop_Partner4.SelectedIndex = 32
            Case 133 : drop_Partner4.SelectedIndex = 33
            Case 134 : drop_Partner4.SelectedIndex = 34
            Case 135 : drop_Partner4.SelectedIndex = 35
            Case 136 : drop_Partner4.SelectedIndex = 36
            Case 137 : drop_Partner4.SelectedIndex = 37
            Case 138 : drop_Partner4.SelectedIndex = 38
            Case 139 : drop_Partner4.SelectedIndex = 39
            Case 140 : drop_Partner4.SelectedIndex = 40
            Case 141 : drop_Partner4.SelectedIndex = 41
            Case 142 : drop_Partner4.SelectedIndex = 42
            Case 143 : drop_Partner4.SelectedIndex = 43
            Case 144 : drop_Partner4.SelectedIndex = 44
            Case 145 : drop_Partner4.SelectedIndex = 45
            Case 146 : drop_Partner4.SelectedIndex = 46
            Case 147 : drop_Partner4.SelectedIndex = 47
            Case 148 : drop_Partner4.SelectedIndex = 48
            Case 149 : drop_Partner4.SelectedIndex = 49
            Case 150 : drop_Partner4.SelectedIndex = 50
            Case 151 : drop_Partner4.SelectedIndex = 51
            Case 152 : drop_Partner4.SelectedIndex = 52
            Case 153 : drop_Partner4.SelectedIndex = 53
            Case 154 : drop_Partner4.SelectedIndex = 54
            Case 155 : drop_Partner4.SelectedIndex = 55
            ' Unknown codes show entry 0, the same entry a stored 0 selects.
            Case Else : drop_Partner4.SelectedIndex = 0
        End Select

        ' Colour codes start at 1, so the position is the code minus one. A stored 3 selects entry
        ' 2, and 5 selects the last of five entries at position 4; drop_Color1 therefore needs at
        ' least five entries.
        Select Case Color_P1(Map_Selected)
            Case 1 : drop_Color1.SelectedIndex = 0
            Case 2 : drop_Color1.SelectedIndex = 1
            Case 3 : drop_Color1.SelectedIndex = 2
            Case 4 : drop_Color1.SelectedIndex = 3
            Case 5 : drop_Color1.SelectedIndex = 4
            ' A stored 0, or any code above 5, lands on position 0, the same entry a stored 1
            ' selects, so those cases cannot be told apart in the control.
            Case Else : drop_Color1.SelectedIndex = 0
        End Select
        ' The second colour slot uses the same one-based table; a stored 4 shows entry 3.
        Select Case Color_P2(Map_Selected)
            Case 1 : drop_Color2.SelectedIndex = 0
            Case 2 : drop_Color2.SelectedIndex = 1
            Case 3 : drop_Color2.SelectedIndex = 2
            Case 4 : drop_Color2.SelectedIndex = 3
            Case 5 : drop_Color2.SelectedIndex = 4
            Case Else : drop_Color2.SelectedIndex = 0
        End Select
        ' The third colour slot uses the same one-based table, with codes 1 to 5 mapping to
        ' positions 0 to 4.
        Select Case Color_P3(Map_Selected)
            Case 1 : drop_Color3.SelectedIndex = 0
            Case 2 : drop_Color3.SelectedIndex = 1
            Case 3 : drop_Color3.SelectedIndex = 2
            Case 4 : drop_Color3.SelectedIndex = 3
            Case 5 : drop_Color3.SelectedIndex = 4
            Case Else : drop_Color3.SelectedIndex = 0
        End Select
        ' The fourth colour slot uses the same one-based table; 0 and codes above 5 again share
        ' entry 0 with a stored 1.
        Select Case Color_P4(Map_Selected)
            Case 1 : drop_Color4.SelectedIndex = 0
            Case 2 : drop_Color4.SelectedIndex = 1
            Case 3 : drop_Color4.SelectedIndex = 2
            Case 4 : drop_Color4.SelectedIndex = 3
            Case 5 : drop_Color4.SelectedIndex = 4
            Case Else : drop_Color4.SelectedIndex = 0
        End Select
        ' Team codes are one-based like the colours but stop at 4. A stored 2 selects entry 1 and
        ' a stored 4 selects entry 3, so each team drop-down needs four entries.
        Select Case Team_P1(Map_Selected)
            Case 1 : drop_Team1.SelectedIndex = 0
            Case 2 : drop_Team1.SelectedIndex = 1
            Case 3 : drop_Team1.SelectedIndex = 2
            Case 4 : drop_Team1.SelectedIndex = 3
            ' A stored 0 and codes above 4 also show entry 0, the same as a stored 1.
            Case Else : drop_Team1.SelectedIndex = 0
        End Select
        ' The second team slot uses the same minus-one table, covering codes 1 to 4.
        Select Case Team_P2(Map_Selected)
            Case 1 : drop_Team2.SelectedIndex = 0
            Case 2 : drop_Team2.SelectedIndex = 1
            Case 3 : drop_Team2.SelectedIndex = 2
            Case 4 : drop_Team2.SelectedIndex = 3
            Case Else : drop_Team2.SelectedIndex = 0
        End Select
        ' The third team slot uses the same minus-one table; a stored 3 shows entry 2.
        Select Case Team_P3(Map_Selected)
            Case 1 : drop_Team3.SelectedIndex = 0
            Case 2 : drop_Team3.SelectedIndex = 1
            Case 3 : drop_Team3.SelectedIndex = 2
            Case 4 : drop_Team3.SelectedIndex = 3
            Case Else : drop_Team3.SelectedIndex = 0
        End Select
        ' The fourth team slot uses the same minus-one table with the same fallback to entry 0.
        Select Case Team_P4(Map_Selected)
            Case 1 : drop_Team4.SelectedIndex = 0
            Case 2 : drop_Team4.SelectedIndex = 1
            Case 3 : drop_Team4.SelectedIndex = 2
            Case 4 : drop_Team4.SelectedIndex = 3
            Case Else : drop_Team4.SelectedIndex = 0
        End Select

        ' Category codes 0 to 10 map straight to positions 0 to 10, so drop_Category needs eleven
        ' entries. A stored 11 or more falls back to entry 0.
        Select Case Category(Map_Selected)
            Case 0 : drop_Category.SelectedIndex = 0
            Case 1 : drop_Category.SelectedIndex = 1
            Case 2 : drop_Category.SelectedIndex = 2
            Case 3 : drop_Category.SelectedIndex = 3
            Case 4 : drop_Category.SelectedIndex = 4
            Case 5 : drop_Category.SelectedIndex = 5
            Case 6 : drop_Category.SelectedIndex = 6
            Case 7 : drop_Category.SelectedIndex = 7
            Case 8 : drop_Category.SelectedIndex = 8
            Case 9 : drop_Category.SelectedIndex = 9
            Case 10 : drop_Category.SelectedIndex = 10
            Case Else : drop_Category.SelectedIndex = 0
        End Select
        ' Player counts start at 2, so the position is the count minus two: 2 shows entry 0, 3
        ' shows entry 1 and 4 shows entry 2. Any other stored count, including 0, 1 or 5, shows
        ' entry 0 and so reads as two players.
        Select Case Players(Map_Selected)
            Case 2 : drop_Players.SelectedIndex = 0
            Case 3 : drop_Players.SelectedIndex = 1
            Case 4 : drop_Players.SelectedIndex = 2
            Case Else : drop_Players.SelectedIndex = 0
        End Select
        ' Terrain codes 0 to 3 map to the same positions, and any other code shows entry 0.
        Select Case Terrain(Map_Selected)
            Case 0 : drop_Terrain.SelectedIndex = 0
            Case 1 : drop_Terrain.SelectedIndex = 1
            Case 2 : drop_Terrain.SelectedIndex = 2
            Case 3 : drop_Terrain.SelectedIndex = 3
            Case Else : drop_Terrain.SelectedIndex = 0
        End Select
        ' Edge is a two-way choice. Codes 0 and 1 map straight across, and anything else shows
        ' entry 0.
        Select Case Edge(Map_Selected)
            Case 0 : drop_Edge.SelectedIndex = 0
            Case 1 : drop_Edge.SelectedIndex = 1
            Case Else : drop_Edge.SelectedIndex = 0
        End Select
        ' Weather codes 0 to 3 map to the same positions, and any other code shows entry 0.
        Select Case Weather(Map_Selected)
            Case 0 : drop_Weather.SelectedIndex = 0
            Case 1 : drop_Weather.SelectedIndex = 1
            Case 2 : drop_Weather.SelectedIndex = 2
            Case 3 : drop_Weather.SelectedIndex = 3
            Case Else : drop_Weather.SelectedIndex = 0
        End Select
        ' Fog is two-way like Edge, with unknown codes shown as entry 0.
        Select Case Fog(Map_Selected)
            Case 0 : drop_Fog.SelectedIndex = 0
            Case 1 : drop_Fog.SelectedIndex = 1
            Case Else : drop_Fog.SelectedIndex = 0
        End Select

        ' Decimal fields are capped for display, so a value over 999 is shown as 0 rather than as
        ' its real digits. For example, 1000 appears as "0" while 999 appears as "999". Assigning
        ' a number to Text relies on Visual Basic's implicit number-to-string conversion, which
        ' needs Option Strict off.
        If MapID(Map_Selected) > 999 Then
            box_Name.Text = 0
        Else
            box_Name.Text = MapID(Map_Selected)
        End If
        ' The top-map field uses the same three-digit cap as the map ID, so 1200 shows as "0".
        If TopMap(Map_Selected) > 999 Then
            box_Top.Text = 0
        Else
            box_Top.Text = TopMap(Map_Selected)
        End If
        ' Deployed gets a two-digit cap instead: 99 is shown as "99", and 100 or more shows as
        ' "0".
        If Deployed(Map_Selected) > 99 Then
            box_Deployed.Text = 0
        Else
            box_Deployed.Text = Deployed(Map_Selected)
        End If
        ' The AI build value shares the two-digit cap, so values 0 to 99 appear unchanged.
        If Build_AI(Map_Selected) > 99 Then
            box_AI.Text = 0
        Else
            box_AI.Text = Build_AI(Map_Selected)
        End If
        ' The NC speed field uses the three-digit cap again, so anything up to 999 is shown as is.
        If Speed_NC(Map_Selected) > 999 Then
            box_Speed_NC.Text = 0
        Else
            box_Speed_NC.Text = Speed_NC(Map_Selected)
        End If
        ' The HC speed field mirrors the NC one with the same 999 limit.
        If Speed_HC(Map_Selected) > 999 Then
            box_Speed_HC.Text = 0
        Else
            box_Speed_HC.Text = Speed_HC(Map_Selected)
        End If

        ' These values are shown with Hex, which gives uppercase hexadecimal digits with no prefix
        ' and no padding. For example, 4096 becomes "1000" and 255 becomes "FF". Unlike the
        ' decimal fields, these have no display cap, so any stored value is shown in full.
        box_MapNC.Text = Hex(Map_Offset_NC(Map_Selected))
        box_MapHC.Text = Hex(Map_Offset_HC(Map_Selected))
        ' The unit offsets follow the same unpadded hex format as the map offsets, so a value of
        ' 16 shows as "10", not "0010".
        box_UnitNC.Text = Hex(Unit_Offset_NC(Map_Selected))
        box_UnitHC.Text = Hex(Unit_Offset_HC(Map_Selected))
        ' The four dialog values are shown in hex one per box, in slot order 1 to 4.
        box_Dialog1.Text = Hex(Dialog_1(Map_Selected))
        box_Dialog2.Text = Hex(Dialog_2(Map_Selected))
        box_Dialog3.Text = Hex(Dialog_3(Map_Selected))
        box_Dialog4.Text = Hex(Dialog_4(Map_Selected))
        ' The name value shown here is written in hex, unlike box_Name above, which shows MapID in
        ' decimal.
        box_Name_RAM.Text = Hex(MapName(Map_Selected))
        box_List.Text = Hex(CO_List(Map_Selected))
        ' The NC and HC day values share the two-digit cap, so 99 is shown and 100 becomes "0".
        If Day_NC(Map_Selected) > 99 Then
            box_Day_NC.Text = 0
        Else
            box_Day_NC.Text = Day_NC(Map_Selected)
        End If
        ' The HC day value uses the same cap as the NC one.
        If Day_HC(Map_Selected) > 99 Then
            box_Day_HC.Text = 0
        Else
            box_Day_HC.Text = Day_HC(Map_Selected)
        End If
        ' The capture values follow the same 0-to-99 display rule, once for NC and once for HC.
        If Capt_NC(Map_Selected) > 99 Then
            box_Capt_NC.Text = 0
        Else
            box_Capt_NC.Text = Capt_NC(Map_Selected)
        End If
        If Capt_HC(Map_Selected) > 99 Then
            box_Capt_HC.Text = 0
        Else
            box_Capt_HC.Text = Capt_HC(Map_Selected)
        End If
        ' The time values close out the two-digit group with the same rule; a stored 250 appears
        ' as "0".
        If Time_NC(Map_Selected) > 99 Then
            box_Time_NC.Text = 0
        Else
            box_Time_NC.Text = Time_NC(Map_Selected)
        End If
        If Time_HC(Map_Selected) > 99 Then
            box_Time_HC.Text = 0
        Else
            box_Time_HC.Text = Time_HC(Map_Selected)
        End If
        ' This clicks button_Overlay from code, so its Click handler runs only after every control
        ' above holds the new map's values. If that handler reads these controls, moving the call
        ' earlier would give it a mix of the old and new map.
        button_Overlay.PerformClick()
    End Sub
End Class
