' Writes the edited map headers back into the opened file, and converts address fields between RAM
' addresses and overlay offsets. Save walks 256 header records of 160 bytes each, starting at
' Map_Region. It writes every field from per-map arrays indexed by map number, and, outside
' Europe, each map's name into a table keyed by its MapID. So Save needs Open_File, Map_Region,
' Name_Pointers and every per-map array to hold an entry at index 255. The two conversion buttons
' are inverses: one subtracts a base, the other adds it back, and 0 stands for "no address" in
' both directions.
Option Explicit On

Partial Public Class form_Main

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field goes to a fixed position inside its map's record, and FilePut writes as many
    ''' bytes as the array's element type holds. These offsets therefore only line up while those
    ''' element types stay unchanged. Each call names its own position, so the calls can be
    ''' reordered without changing the output.
    ''' </summary>
    Private Sub Save_Click(sender            As Object,
                           e                 As EventArgs) Handles Save.Click

        ' The file number 1 is fixed, and every FilePut and the FileClose below reuse it, so no
        ' other file may hold number 1 while Save runs.
        FileOpen(1,
                 Open_File.FileName,
                 OpenMode.Binary,
                 OpenAccess.Write)

        ' Map_Header is the 0-based offset of the current record, while Binary-mode positions
        ' count from 1, hence the +1 on the first byte. For example, map 2's record starts at
        ' Map_Region + 320, so its Dialog_1 lands at byte Map_Region + 321.
        Map_Header = Map_Region

        Loop_Number = 0
        Do
            FilePut(1, CO_P1(Loop_Number), Map_Header + 87)
            FilePut(1, CO_P2(Loop_Number), Map_Header + 89)
            FilePut(1, CO_P3(Loop_Number), Map_Header + 91)
            FilePut(1, CO_P4(Loop_Number), Map_Header + 93)

            FilePut(1, Partner_P1(Loop_Number), Map_Header + 88)
            FilePut(1, Partner_P2(Loop_Number), Map_Header + 90)
            FilePut(1, Partner_P3(Loop_Number), Map_Header + 92)
            FilePut(1, Partner_P4(Loop_Number), Map_Header + 94)

            FilePut(1, Color_P1(Loop_Number), Map_Header + 138)
            FilePut(1, Color_P2(Loop_Number), Map_Header + 139)
            FilePut(1, Color_P3(Loop_Number), Map_Header + 140)
            FilePut(1, Color_P4(Loop_Number), Map_Header + 141)

            FilePut(1, Team_P1(Loop_Number), Map_Header + 143)
            FilePut(1, Team_P2(Loop_Number), Map_Header + 144)
            FilePut(1, Team_P3(Loop_Number), Map_Header + 145)
            FilePut(1, Team_P4(Loop_Number), Map_Header + 146)

            FilePut(1, Category(Loop_Number), Map_Header + 39)
            FilePut(1, Players(Loop_Number), Map_Header + 37)

            FilePut(1, Terrain(Loop_Number), Map_Header + 27)
            FilePut(1, Weather(Loop_Number), Map_Header + 28)
            FilePut(1, Fog(Loop_Number), Map_Header + 29)
            FilePut(1, Edge(Loop_Number), Map_Header + 26)

            FilePut(1, MapID(Loop_Number), Map_Header + 21)
            FilePut(1, TopMap(Loop_Number), Map_Header + 17)

            FilePut(1, Deployed(Loop_Number), Map_Header + 25)

            FilePut(1, Build_AI(Loop_Number), Map_Header + 66)
            FilePut(1, Speed_NC(Loop_Number), Map_Header + 45)
            FilePut(1, Speed_HC(Loop_Number), Map_Header + 47)

            FilePut(1, Map_Offset_NC(Loop_Number), Map_Header + 69)
            FilePut(1, Map_Offset_HC(Loop_Number), Map_Header + 73)
            FilePut(1, Unit_Offset_NC(Loop_Number), Map_Header + 77)
            FilePut(1, Unit_Offset_HC(Loop_Number), Map_Header + 81)

            ' The four dialog fields sit four bytes apart, at +1, +5, +9 and +13. TopMap follows
            ' them at +17.
            FilePut(1, Dialog_1(Loop_Number), Map_Header + 1)
            FilePut(1, Dialog_2(Loop_Number), Map_Header + 5)
            FilePut(1, Dialog_3(Loop_Number), Map_Header + 9)
            FilePut(1, Dialog_4(Loop_Number), Map_Header + 13)

            FilePut(1, CO_List(Loop_Number), Map_Header + 33)

            FilePut(1, Day_NC(Loop_Number), Map_Header + 49)
            FilePut(1, Day_HC(Loop_Number), Map_Header + 51)
            FilePut(1, Capt_NC(Loop_Number), Map_Header + 53)
            FilePut(1, Capt_HC(Loop_Number), Map_Header + 55)
            FilePut(1, Time_NC(Loop_Number), Map_Header + 57)
            FilePut(1, Time_HC(Loop_Number), Map_Header + 61)

            ' The name table has one 4-byte entry per MapID, not per loop index. For example,
            ' MapID 3 writes at Name_Pointers + 13. If two maps share a MapID, the later map's
            ' MapName wins. Europe has no name table, so nothing is written there.
            If EU_Region = "Yes" Then
            Else
                FilePut(1, MapName(Loop_Number), Name_Pointers + 1 + (4 * MapID(Loop_Number)))
            End If

            ' The 160-byte stride must match the record layout. The highest offset written, +146
            ' for Team_P4, stays inside one record.
            Map_Header = Map_Header + 160

            ' The test comes after the increment, so indexes 0 through 255 are written, which
            ' makes 256 records in all.
            Loop_Number += 1
        Loop Until Loop_Number = 256

        ' The file is closed before the confirmation appears, so the data is written out before
        ' the user is told it is saved.
        FileClose(1)

        MessageBox.Show(Save_Message,
                         Save_Title,
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Shows the fixed About text and does nothing else.
    ''' </summary>
    Private Sub About_Click(sender   As Object,
                            e        As EventArgs) Handles About.Click

        MessageBox.Show(About_Message,
                        About_Title,
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Turns each RAM address box into an overlay offset by subtracting a base. Any result that
    ''' does not fit is shown as 0.
    ''' </summary>
    Private Sub button_Overlay_Click(sender         As Object,
                                     e              As EventArgs) Handles button_Overlay.Click

        ' Blank boxes become "0" so Convert.ToInt32 has text to parse. Text that is not hex never
        ' stays in these boxes, as their TextChanged handlers refuse it.
        If String.IsNullOrEmpty(box_MapNC.Text)     Then box_MapNC.Text     = 0
        If String.IsNullOrEmpty(box_MapHC.Text)     Then box_MapHC.Text     = 0

        If String.IsNullOrEmpty(box_UnitNC.Text)    Then box_UnitNC.Text    = 0
        If String.IsNullOrEmpty(box_UnitHC.Text)    Then box_UnitHC.Text    = 0

        If String.IsNullOrEmpty(box_Dialog1.Text)   Then box_Dialog1.Text   = 0
        If String.IsNullOrEmpty(box_Dialog2.Text)   Then box_Dialog2.Text   = 0
        If String.IsNullOrEmpty(box_Dialog3.Text)   Then box_Dialog3.Text   = 0
        If String.IsNullOrEmpty(box_Dialog4.Text)   Then box_Dialog4.Text   = 0

        If String.IsNullOrEmpty(box_List.Text)      Then box_List.Text      = 0
        If String.IsNullOrEmpty(box_Name_RAM.Text)  Then box_Name_RAM.Text  = 0

        ' Both the input and the output are hex text. For example, if Overlay_Region is &H100, the
        ' RAM text "1A0" becomes the overlay text "A0".
        box_MapNC_Overlay.Text      = Hex(Convert.ToInt32(box_MapNC.Text, 16) - Overlay_Region)
        box_MapHC_Overlay.Text      = Hex(Convert.ToInt32(box_MapHC.Text, 16) - Overlay_Region)

        box_UnitNC_Overlay.Text     = Hex(Convert.ToInt32(box_UnitNC.Text, 16) - Overlay_Region)
        box_UnitHC_Overlay.Text     = Hex(Convert.ToInt32(box_UnitHC.Text, 16) - Overlay_Region)

        box_Dialog1_Overlay.Text    = Hex(Convert.ToInt32(box_Dialog1.Text, 16) - Overlay_Region)
        box_Dialog2_Overlay.Text    = Hex(Convert.ToInt32(box_Dialog2.Text, 16) - Overlay_Region)
        box_Dialog3_Overlay.Text    = Hex(Convert.ToInt32(box_Dialog3.Text, 16) - Overlay_Region)
        box_Dialog4_Overlay.Text    = Hex(Convert.ToInt32(box_Dialog4.Text, 16) - Overlay_Region)

        box_Name_Overlay.Text       = Hex(Convert.ToInt32(box_Name_RAM.Text, 16) - Overlay_Region)
        ' The list box uses the fixed base 33554432 rather than Overlay_Region. Its result is
        ' allowed six digits below, instead of five.
        box_List_Overlay.Text       = Hex(Convert.ToInt32(box_List.Text, 16) - 33554432)

        ' Any result longer than five hex digits becomes 0. This covers values of &H100000 and
        ' above, and also every negative difference, because Hex writes a negative number with
        ' eight or more digits (Hex(-1) is "FFFFFFFF"). So a RAM address below its base shows as
        ' overlay 0.
        If box_MapNC_Overlay.TextLength > 5 Then        box_MapNC_Overlay.Text = 0
        If box_MapHC_Overlay.TextLength > 5 Then        box_MapHC_Overlay.Text = 0

        If box_UnitNC_Overlay.TextLength > 5 Then       box_UnitNC_Overlay.Text = 0
        If box_UnitHC_Overlay.TextLength > 5 Then       box_UnitHC_Overlay.Text = 0

        If box_Dialog1_Overlay.TextLength > 5 Then      box_Dialog1_Overlay.Text = 0
        If box_Dialog2_Overlay.TextLength > 5 Then      box_Dialog2_Overlay.Text = 0
        If box_Dialog3_Overlay.TextLength > 5 Then      box_Dialog3_Overlay.Text = 0
        If box_Dialog4_Overlay.TextLength > 5 Then      box_Dialog4_Overlay.Text = 0

        If box_List_Overlay.TextLength > 6 Then         box_List_Overlay.Text = 0
        If box_Name_Overlay.TextLength > 5 Then         box_Name_Overlay.Text = 0

    End Sub

    ''' <summary>
    ''' The inverse of the Overlay button: it adds the same bases back to give RAM addresses. An
    ''' overlay of 0 stays 0.
    ''' </summary>
    Private Sub button_RAM_Click(sender As Object,
                                 e As EventArgs) Handles button_RAM.Click

        ' Blank boxes are filled first so that they pass the hex check below.
        If String.IsNullOrEmpty(box_MapNC_Overlay.Text)     Then box_MapNC_Overlay.Text     = 0
        If String.IsNullOrEmpty(box_MapHC_Overlay.Text)     Then box_MapHC_Overlay.Text     = 0

        If String.IsNullOrEmpty(box_UnitNC_Overlay.Text)    Then box_UnitNC_Overlay.Text    = 0
        If String.IsNullOrEmpty(box_UnitHC_Overlay.Text)    Then box_UnitHC_Overlay.Text    = 0

        If String.IsNullOrEmpty(box_Dialog1_Overlay.Text)   Then box_Dialog1_Overlay.Text   = 0
        If String.IsNullOrEmpty(box_Dialog2_Overlay.Text)   Then box_Dialog2_Overlay.Text   = 0
        If String.IsNullOrEmpty(box_Dialog3_Overlay.Text)   Then box_Dialog3_Overlay.Text   = 0
        If String.IsNullOrEmpty(box_Dialog4_Overlay.Text)   Then box_Dialog4_Overlay.Text   = 0

        If String.IsNullOrEmpty(box_List_Overlay.Text)      Then box_List_Overlay.Text      = 0
        If String.IsNullOrEmpty(box_Name_Overlay.Text)      Then box_Name_Overlay.Text      = 0

        ' The overlay boxes filter only typed keys, so pasted text that is not hex, or more than
        ' eight hex digits, stops the conversion here, before any box changes.
        For Each loBox As TextBox In {box_MapNC_Overlay, box_MapHC_Overlay, box_UnitNC_Overlay, box_UnitHC_Overlay,
                                      box_Dialog1_Overlay, box_Dialog2_Overlay, box_Dialog3_Overlay, box_Dialog4_Overlay,
                                      box_List_Overlay, box_Name_Overlay}
            If Not Integer.TryParse(loBox.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Nothing) Then
                System.Media.SystemSounds.Beep.Play()
                Exit Sub
            End If
        Next

        ' Convert.ToInt32 with base 16 reads eight-digit text as two's complement, so "FFFFFFFF"
        ' is taken as -1 before the base is added.
        box_MapNC.Text              = Hex(Convert.ToInt32(box_MapNC_Overlay.Text, 16) + Overlay_Region)
        box_MapHC.Text              = Hex(Convert.ToInt32(box_MapHC_Overlay.Text, 16) + Overlay_Region)

        box_UnitNC.Text             = Hex(Convert.ToInt32(box_UnitNC_Overlay.Text, 16) + Overlay_Region)
        box_UnitHC.Text             = Hex(Convert.ToInt32(box_UnitHC_Overlay.Text, 16) + Overlay_Region)

        box_Dialog1.Text            = Hex(Convert.ToInt32(box_Dialog1_Overlay.Text, 16) + Overlay_Region)
        box_Dialog2.Text            = Hex(Convert.ToInt32(box_Dialog2_Overlay.Text, 16) + Overlay_Region)
        box_Dialog3.Text            = Hex(Convert.ToInt32(box_Dialog3_Overlay.Text, 16) + Overlay_Region)
        box_Dialog4.Text            = Hex(Convert.ToInt32(box_Dialog4_Overlay.Text, 16) + Overlay_Region)

        box_Name_RAM.Text           = Hex(Convert.ToInt32(box_Name_Overlay.Text, 16) + Overlay_Region)
        ' This base must match the one subtracted for the list in the Overlay button, or the round
        ' trip will not return the same address.
        box_List.Text               = Hex(Convert.ToInt32(box_List_Overlay.Text, 16) + 33554432)

        ' An overlay of exactly "0" means "no address", so the RAM box gets 0 instead of the bare
        ' base. This mirrors the Overlay button, which turns out-of-range results into 0. The
        ' check compares text, so an overlay typed as "00" does not match and still gets the base
        ' added.
        If box_MapNC_Overlay.Text = "0" Then             box_MapNC.Text = 0
        If box_MapHC_Overlay.Text = "0" Then             box_MapHC.Text = 0

        If box_UnitNC_Overlay.Text = "0" Then            box_UnitNC.Text = 0
        If box_UnitHC_Overlay.Text = "0" Then            box_UnitHC.Text = 0

        If box_Dialog1_Overlay.Text = "0" Then           box_Dialog1.Text = 0
        If box_Dialog2_Overlay.Text = "0" Then           box_Dialog2.Text = 0
        If box_Dialog3_Overlay.Text = "0" Then           box_Dialog3.Text = 0
        If box_Dialog4_Overlay.Text = "0" Then           box_Dialog4.Text = 0

        If box_List_Overlay.Text = "0" Then              box_List.Text = 0
        If box_Name_Overlay.Text = "0" Then              box_Name_RAM.Text = 0

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form's Dispose run even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose. When called from a finalizer
            ' (disposing is False), just the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
