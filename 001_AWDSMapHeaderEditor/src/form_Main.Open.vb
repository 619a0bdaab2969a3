' Reads map header records from a user-chosen binary overlay file into parallel arrays, one slot
' per map, and handles region selection and startup defaults. The region items fix the file dialog
' filter. Open_Click picks the header-table and name-pointer offsets from whichever region is
' checked, then walks 256 consecutive 0xA0-byte records, reading each field at a fixed offset
' inside the record. After a successful read it enables the editing controls and moves the map
' list selection so that index 0 is reselected. Clicking US at load guarantees a region is checked
' before any file is opened.
Partial Public Class form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each array is declared with upper bound 300, so it has 301 slots (0 to 300), but Open_Click
    ''' fills only indices 0 to 255. The element type sets how many bytes FileGet reads: Byte reads
    ''' 1, Short reads 2 and Integer reads 4.
    ''' </summary>
    Public Map_Offset(300) As Byte, CO_P1(300) As Byte, CO_P2(300) As Byte, CO_P3(300) As Byte, CO_P4(300) As Byte
    Public Partner_P1(300) As Byte, Partner_P2(300) As Byte, Partner_P3(300) As Byte, Partner_P4(300) As Byte
    Public Color_P1(300) As Byte, Color_P2(300) As Byte, Color_P3(300) As Byte, Color_P4(300) As Byte
    Public Team_P1(300) As Byte, Team_P2(300) As Byte, Team_P3(300) As Byte, Team_P4(300) As Byte
    Public Category(300) As Byte, Players(300) As Byte, Terrain(300) As Byte, Weather(300) As Byte, Fog(300) As Byte, Edge(300) As Byte
    ''' <summary>
    ''' MapName holds the 4-byte entry read from the name-pointer table at the index given by MapID,
    ''' not the name text itself.
    ''' </summary>
    Public MapID(300) As Short, MapName(300) As Integer, TopMap(300) As Short
    Public Deployed(300) As Byte, Build_AI(300) As Byte
    Public Speed_NC(300) As Short, Speed_HC(300) As Short, Day_NC(300) As Short, Day_HC(300) As Short, Capt_NC(300) As Short
    Public Capt_HC(300) As Short, Time_NC(300) As Byte, Time_HC(300) As Byte
    Public Map_Offset_NC(300) As Integer, Map_Offset_HC(300) As Integer, Unit_Offset_NC(300) As Integer, Unit_Offset_HC(300) As Integer
    Public Dialog_1(300) As Integer, Dialog_2(300) As Integer, Dialog_3(300) As Integer, Dialog_4(300) As Integer, CO_List(300) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub form_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        text_English.text_Form() ' Loads up English text
        ' PerformClick runs US_Click, which sets the window title, the check marks and the file
        ' filter before the user can open anything.
        US.PerformClick() ' Automatically selects US region at start
        ' These are startup defaults only; once a file is loaded, reselecting list_Map drives what
        ' the controls show.
        list_Map.SelectedIndex = 0 ' Sets appropriate index selection at program start
        drop_CO1.SelectedIndex = 2
        drop_Partner1.SelectedIndex = 0
        drop_Color1.SelectedIndex = 0
        drop_Team1.SelectedIndex = 0
        drop_CO2.SelectedIndex = 3
        drop_Partner2.SelectedIndex = 0
        drop_Color2.SelectedIndex = 1
        drop_Team2.SelectedIndex = 1
        drop_CO3.SelectedIndex = 5
        drop_Partner3.SelectedIndex = 0
        drop_Color3.SelectedIndex = 2
        drop_Team3.SelectedIndex = 2
        drop_CO4.SelectedIndex = 4
        drop_Partner4.SelectedIndex = 0
        drop_Color4.SelectedIndex = 3
        drop_Team4.SelectedIndex = 3
        drop_Category.SelectedIndex = 6
        drop_Players.SelectedIndex = 2
        drop_Terrain.SelectedIndex = 0
        drop_Edge.SelectedIndex = 1
        drop_Weather.SelectedIndex = 0
        drop_Fog.SelectedIndex = 0
    End Sub

    Private Sub Open_Click(sender As Object, e As EventArgs) Handles Open.Click
        ' Cancelling returns before the file is opened, so previously loaded arrays and control
        ' states are left as they were.
        If Open_File.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Try
            ' In Binary mode FileGet positions are 1-based bytes, so Map_Header + &H57 reads the
            ' byte at zero-based offset Map_Header + &H56.
            FileOpen(1, Open_File.FileName, OpenMode.Binary, OpenAccess.Read)
            ' Each region block sets the start of the header table, the name-pointer table and the
            ' overlay base. Map_Region and Name_Region keep the starting values because Map_Header
            ' is advanced inside the loop below.
            If US.Checked Then
                Map_Header = &H2E868
                Map_Region = Map_Header
                Name_Pointers = &H593F4
                Name_Region = Name_Pointers
                Overlay_Region = &H22AD560
                EU_Region = "No"
            End If
            If EU.Checked Then
                Map_Header = &H25B68
                Map_Region = Map_Header
                ' EU has no name-pointer table here, and the EU_Region flag makes the loop skip
                ' reading names for it.
                Name_Pointers = &H0
                Name_Region = Name_Pointers
                Overlay_Region = &H23384C0
                EU_Region = "Yes"
            End If
            If JP.Checked Then
                Map_Header = &H26FE8
                Map_Region = Map_Header
                Name_Pointers = &H52078
                Name_Region = Name_Pointers
                Overlay_Region = &H22C4B40
                EU_Region = "No"
            End If
            ' Loop_Number is both the record counter and the array index for every field.
            Loop_Number = 0
            Do
                ' Each player slot stores its CO and partner as adjacent bytes: P1 uses
                ' +&H57/+&H58, P2 uses +&H59/+&H5A, and so on up to P4 at +&H5D/+&H5E.
                FileGet(1, CO_P1(Loop_Number), Map_Header + &H57)
                FileGet(1, CO_P2(Loop_Number), Map_Header + &H59)
                FileGet(1, CO_P3(Loop_Number), Map_Header + &H5B)
                FileGet(1, CO_P4(Loop_Number), Map_Header + &H5D)
                FileGet(1, Partner_P1(Loop_Number), Map_Header + &H58)
                FileGet(1, Partner_P2(Loop_Number), Map_Header + &H5A)
                FileGet(1, Partner_P3(Loop_Number), Map_Header + &H5C)
                FileGet(1, Partner_P4(Loop_Number), Map_Header + &H5E)
                FileGet(1, Color_P1(Loop_Number), Map_Header + &H8A)
                FileGet(1, Color_P2(Loop_Number), Map_Header + &H8B)
                FileGet(1, Color_P3(Loop_Number), Map_Header + &H8C)
                FileGet(1, Color_P4(Loop_Number), Map_Header + &H8D)
                FileGet(1, Team_P1(Loop_Number), Map_Header + &H8F)
                FileGet(1, Team_P2(Loop_Number), Map_Header + &H90)
                FileGet(1, Team_P3(Loop_Number), Map_Header + &H91)
                FileGet(1, Team_P4(Loop_Number), Map_Header + &H92)
                FileGet(1, Category(Loop_Number), Map_Header + &H27)
                FileGet(1, Players(Loop_Number), Map_Header + &H25)
                FileGet(1, Terrain(Loop_Number), Map_Header + &H1B)
                FileGet(1, Weather(Loop_Number), Map_Header + &H1C)
                FileGet(1, Fog(Loop_Number), Map_Header + &H1D)
                FileGet(1, Edge(Loop_Number), Map_Header + &H1A)
                FileGet(1, MapID(Loop_Number), Map_Header + &H15)
                FileGet(1, TopMap(Loop_Number), Map_Header + &H11)
                FileGet(1, Deployed(Loop_Number), Map_Header + &H19)
                FileGet(1, Build_AI(Loop_Number), Map_Header + &H42)
                FileGet(1, Speed_NC(Loop_Number), Map_Header + &H2D)
                FileGet(1, Speed_HC(Loop_Number), Map_Header + &H2F)
                ' The Integer reads are 4 bytes wide and back to back: +&H45, +&H49, +&H4D and
                ' +&H51 cover +&H45 through +&H54 with no gaps.
                FileGet(1, Map_Offset_NC(Loop_Number), Map_Header + &H45)
                FileGet(1, Map_Offset_HC(Loop_Number), Map_Header + &H49)
                FileGet(1, Unit_Offset_NC(Loop_Number), Map_Header + &H4D)
                FileGet(1, Unit_Offset_HC(Loop_Number), Map_Header + &H51)
                FileGet(1, Dialog_1(Loop_Number), Map_Header + &H01)
                FileGet(1, Dialog_2(Loop_Number), Map_Header + &H05)
                FileGet(1, Dialog_3(Loop_Number), Map_Header + &H09)
                FileGet(1, Dialog_4(Loop_Number), Map_Header + &H0D)
                FileGet(1, CO_List(Loop_Number), Map_Header + &H21)
                FileGet(1, Day_NC(Loop_Number), Map_Header + &H31)
                FileGet(1, Day_HC(Loop_Number), Map_Header + &H33)
                FileGet(1, Capt_NC(Loop_Number), Map_Header + &H35)
                FileGet(1, Capt_HC(Loop_Number), Map_Header + &H37)
                FileGet(1, Time_NC(Loop_Number), Map_Header + &H39)
                FileGet(1, Time_HC(Loop_Number), Map_Header + &H3D)
                ' The visibility changes run on every record, but EU_Region is fixed for the whole
                ' pass, so every iteration produces the same state.
                If EU_Region = "Yes" Then
                    MapName(Loop_Number) = 0
                    text_RAM4.Visible = False
                    text_Overlay4.Visible = False
                    box_Name_RAM.Visible = False
                    box_Name_Overlay.Visible = False
                Else
                    ' The name-pointer table has 4-byte entries indexed by MapID; the +1 converts
                    ' to FileGet's 1-based position. Example: MapID 3 reads byte position
                    ' Name_Pointers + 13, which is zero-based Name_Pointers + 12, the fourth
                    ' entry.
                    FileGet(1, MapName(Loop_Number), Name_Pointers + 1 + (4 * MapID(Loop_Number)))
                    text_RAM4.Visible = True
                    text_Overlay4.Visible = True
                    box_Name_RAM.Visible = True
                    box_Name_Overlay.Visible = True
                End If
                ' Records are 0xA0 (160) bytes apart, so record 255 starts at the table base + 255
                ' × 160 = base + &H9F60.
                Map_Header += &HA0
                Loop_Number += 1
            Loop Until Loop_Number = &H100 ' Hex 100 = 256
            ' The file is closed before the controls are enabled; later edits work on the arrays,
            ' not on the open file.
            FileClose(1)
            Save.Enabled = True
            list_Map.Enabled = True
            button_Overlay.Enabled = True
            button_RAM.Enabled = True
            drop_CO1.Enabled = True
            drop_CO2.Enabled = True
            drop_CO3.Enabled = True
            drop_CO4.Enabled = True
            drop_Partner1.Enabled = True
            drop_Partner2.Enabled = True
            drop_Partner3.Enabled = True
            drop_Partner4.Enabled = True
            drop_Color1.Enabled = True
            drop_Color2.Enabled = True
            drop_Color3.Enabled = True
            drop_Color4.Enabled = True
            drop_Team1.Enabled = True
            drop_Team2.Enabled = True
            drop_Team3.Enabled = True
            drop_Team4.Enabled = True
            drop_Category.Enabled = True
            drop_Players.Enabled = True
            drop_Terrain.Enabled = True
            drop_Edge.Enabled = True
            drop_Weather.Enabled = True
            drop_Fog.Enabled = True
            box_Name.Enabled = True
            box_Name_RAM.Enabled = True
            box_Name_Overlay.Enabled = True
            box_Top.Enabled = True
            box_Deployed.Enabled = True
            box_AI.Enabled = True
            box_Speed_NC.Enabled = True
            box_Speed_HC.Enabled = True
            box_Day_NC.Enabled = True
            box_Day_HC.Enabled = True
            box_Capt_NC.Enabled = True
            box_Capt_HC.Enabled = True
            box_Time_NC.Enabled = True
            box_Time_HC.Enabled = True
            box_MapNC.Enabled = True
            box_MapHC.Enabled = True
            box_UnitNC.Enabled = True
            box_UnitHC.Enabled = True
            box_MapNC_Overlay.Enabled = True
            box_MapHC_Overlay.Enabled = True
            box_UnitNC_Overlay.Enabled = True
            box_UnitHC_Overlay.Enabled = True
            box_Dialog1.Enabled = True
            box_Dialog2.Enabled = True
            box_Dialog3.Enabled = True
            box_Dialog4.Enabled = True
            box_Dialog1_Overlay.Enabled = True
            box_Dialog2_Overlay.Enabled = True
            box_Dialog3_Overlay.Enabled = True
            box_Dialog4_Overlay.Enabled = True
            box_List.Enabled = True
            box_List_Overlay.Enabled = True
            ' Setting index 1 and then 0 guarantees a real change back to 0, so
            ' SelectedIndexChanged fires for the first map even if it was already selected.
            list_Map.SelectedIndex = 1
            list_Map.SelectedIndex = 0
        Catch ex As Exception ' Catches errors with reading save file
            ' Any read failure closes file 1, shows the error text and exits the application
            ' instead of leaving the arrays partly filled.
            FileClose(1)
            MessageBox.Show(Error_Message, Error_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Exit Sub
        End Try
        ' This is reached only when the Try block finishes without an exception, because the Catch
        ' exits the sub.
        MessageBox.Show(Load_Message, Load_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "Region Selection"

    Private Sub US_Click(sender As Object, e As EventArgs) Handles US.Click
        ' Each region handler sets all three check marks explicitly, so exactly one region is
        ' checked after any click.
        Text = Region_Title_US
        US.Checked = True
        EU.Checked = False
        JP.Checked = False
        ' The filter only lists files named overlay_0000.bin; EU_Click switches it to
        ' overlay_0005.bin.
        Open_File.Filter = "Bin File |overlay_0000.bin"
    End Sub

    Private Sub EU_Click(sender As Object, e As EventArgs) Handles EU.Click
        Text = Region_Title_EU
        US.Checked = False
        EU.Checked = True
        JP.Checked = False
        Open_File.Filter = "Bin File |overlay_0005.bin"
    End Sub

    Private Sub JP_Click(sender As Object, e As EventArgs) Handles JP.Click
        Text = Region_Title_JP
        US.Checked = False
        EU.Checked = False
        JP.Checked = True
        Open_File.Filter = "Bin File |overlay_0000.bin"
    End Sub
#End Region

End Class
