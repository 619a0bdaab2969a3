Partial Class form_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        MenuStrip = New MenuStrip()
        File = New ToolStripMenuItem()
        Open = New ToolStripMenuItem()
        Save = New ToolStripMenuItem()
        menu_Region = New ToolStripMenuItem()
        US = New ToolStripMenuItem()
        EU = New ToolStripMenuItem()
        JP = New ToolStripMenuItem()
        About = New ToolStripMenuItem()
        Open_File = New OpenFileDialog()
        list_Map = New ListBox()
        text_CO = New Label()
        text_Partner = New Label()
        text_Color = New Label()
        text_Team = New Label()
        text_P1 = New Label()
        drop_CO1 = New ComboBox()
        drop_Partner1 = New ComboBox()
        drop_Color1 = New ComboBox()
        drop_Team1 = New ComboBox()
        text_P2 = New Label()
        drop_CO2 = New ComboBox()
        drop_Partner2 = New ComboBox()
        drop_Color2 = New ComboBox()
        drop_Team2 = New ComboBox()
        text_P3 = New Label()
        drop_CO3 = New ComboBox()
        drop_Partner3 = New ComboBox()
        drop_Color3 = New ComboBox()
        drop_Team3 = New ComboBox()
        text_P4 = New Label()
        drop_CO4 = New ComboBox()
        drop_Partner4 = New ComboBox()
        drop_Color4 = New ComboBox()
        drop_Team4 = New ComboBox()
        text_Category = New Label()
        drop_Category = New ComboBox()
        text_Players = New Label()
        drop_Players = New ComboBox()
        text_Terrain = New Label()
        drop_Terrain = New ComboBox()
        text_Edge = New Label()
        drop_Edge = New ComboBox()
        text_Weather = New Label()
        drop_Weather = New ComboBox()
        text_Fog = New Label()
        drop_Fog = New ComboBox()
        text_ID = New Label()
        box_Name = New TextBox()
        text_Top = New Label()
        box_Top = New TextBox()
        text_Deployed = New Label()
        box_Deployed = New TextBox()
        text_AI = New Label()
        box_AI = New TextBox()
        text_Speed_NC = New Label()
        box_Speed_NC = New TextBox()
        text_Speed_HC = New Label()
        box_Speed_HC = New TextBox()
        text_Day_NC = New Label()
        box_Day_NC = New TextBox()
        text_Capt_NC = New Label()
        box_Capt_NC = New TextBox()
        text_Time_NC = New Label()
        box_Time_NC = New TextBox()
        text_Day_HC = New Label()
        box_Day_HC = New TextBox()
        text_Capt_HC = New Label()
        box_Capt_HC = New TextBox()
        text_Time_HC = New Label()
        box_Time_HC = New TextBox()
        text_RAM1 = New Label()
        text_Overlay1 = New Label()
        text_MapNC = New Label()
        box_MapNC = New TextBox()
        box_MapNC_Overlay = New TextBox()
        text_MapHC = New Label()
        box_MapHC = New TextBox()
        box_MapHC_Overlay = New TextBox()
        text_UnitNC = New Label()
        box_UnitNC = New TextBox()
        box_UnitNC_Overlay = New TextBox()
        text_UnitHC = New Label()
        box_UnitHC = New TextBox()
        box_UnitHC_Overlay = New TextBox()
        text_RAM2 = New Label()
        text_Overlay2 = New Label()
        text_Dialog1 = New Label()
        box_Dialog1 = New TextBox()
        box_Dialog1_Overlay = New TextBox()
        text_Dialog2 = New Label()
        box_Dialog2 = New TextBox()
        box_Dialog2_Overlay = New TextBox()
        text_Dialog3 = New Label()
        box_Dialog3 = New TextBox()
        box_Dialog3_Overlay = New TextBox()
        text_Dialog4 = New Label()
        box_Dialog4 = New TextBox()
        box_Dialog4_Overlay = New TextBox()
        text_RAM3 = New Label()
        text_Overlay3 = New Label()
        text_List = New Label()
        box_List = New TextBox()
        box_List_Overlay = New TextBox()
        text_RAM4 = New Label()
        text_Overlay4 = New Label()
        text_Name = New Label()
        box_Name_RAM = New TextBox()
        box_Name_Overlay = New TextBox()
        button_Overlay = New Button()
        button_RAM = New Button()
        MenuStrip.SuspendLayout()
        SuspendLayout()
        ' 
        ' MenuStrip
        ' 
        MenuStrip.Items.AddRange(New ToolStripItem() {File, menu_Region, About})
        MenuStrip.Location = New Point(0, 0)
        MenuStrip.Name = "MenuStrip"
        MenuStrip.Size = New Size(948, 24)
        MenuStrip.TabIndex = 0
        ' 
        ' File
        ' 
        File.DropDownItems.AddRange(New ToolStripItem() {Open, Save})
        File.Name = "File"
        ' 
        ' Open
        ' 
        Open.Name = "Open"
        ' 
        ' Save
        ' 
        Save.Enabled = False
        Save.Name = "Save"
        ' 
        ' menu_Region
        ' 
        menu_Region.DropDownItems.AddRange(New ToolStripItem() {US, EU, JP})
        menu_Region.Name = "menu_Region"
        ' 
        ' US
        ' 
        US.Name = "US"
        ' 
        ' EU
        ' 
        EU.Name = "EU"
        ' 
        ' JP
        ' 
        JP.Name = "JP"
        ' 
        ' About
        ' 
        About.Name = "About"
        ' 
        ' list_Map
        ' 
        list_Map.Enabled = False
        list_Map.Location = New Point(12, 36)
        list_Map.Name = "list_Map"
        list_Map.Size = New Size(224, 636)
        list_Map.TabIndex = 1
        ' 
        ' text_CO
        ' 
        text_CO.Location = New Point(352, 36)
        text_CO.Name = "text_CO"
        text_CO.Size = New Size(128, 20)
        text_CO.TabIndex = 2
        text_CO.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Partner
        ' 
        text_Partner.Location = New Point(488, 36)
        text_Partner.Name = "text_Partner"
        text_Partner.Size = New Size(128, 20)
        text_Partner.TabIndex = 3
        text_Partner.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Color
        ' 
        text_Color.Location = New Point(624, 36)
        text_Color.Name = "text_Color"
        text_Color.Size = New Size(128, 20)
        text_Color.TabIndex = 4
        text_Color.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Team
        ' 
        text_Team.Location = New Point(760, 36)
        text_Team.Name = "text_Team"
        text_Team.Size = New Size(128, 20)
        text_Team.TabIndex = 5
        text_Team.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_P1
        ' 
        text_P1.Location = New Point(248, 60)
        text_P1.Name = "text_P1"
        text_P1.Size = New Size(96, 21)
        text_P1.TabIndex = 6
        text_P1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_CO1
        ' 
        drop_CO1.DropDownStyle = ComboBoxStyle.DropDownList
        drop_CO1.Enabled = False
        drop_CO1.FormattingEnabled = True
        drop_CO1.Location = New Point(352, 60)
        drop_CO1.Name = "drop_CO1"
        drop_CO1.Size = New Size(128, 21)
        drop_CO1.TabIndex = 7
        ' 
        ' drop_Partner1
        ' 
        drop_Partner1.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Partner1.Enabled = False
        drop_Partner1.FormattingEnabled = True
        drop_Partner1.Location = New Point(488, 60)
        drop_Partner1.Name = "drop_Partner1"
        drop_Partner1.Size = New Size(128, 21)
        drop_Partner1.TabIndex = 8
        ' 
        ' drop_Color1
        ' 
        drop_Color1.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Color1.Enabled = False
        drop_Color1.FormattingEnabled = True
        drop_Color1.Location = New Point(624, 60)
        drop_Color1.Name = "drop_Color1"
        drop_Color1.Size = New Size(128, 21)
        drop_Color1.TabIndex = 9
        ' 
        ' drop_Team1
        ' 
        drop_Team1.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Team1.Enabled = False
        drop_Team1.FormattingEnabled = True
        drop_Team1.Location = New Point(760, 60)
        drop_Team1.Name = "drop_Team1"
        drop_Team1.Size = New Size(128, 21)
        drop_Team1.TabIndex = 10
        ' 
        ' text_P2
        ' 
        text_P2.Location = New Point(248, 88)
        text_P2.Name = "text_P2"
        text_P2.Size = New Size(96, 21)
        text_P2.TabIndex = 11
        text_P2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_CO2
        ' 
        drop_CO2.DropDownStyle = ComboBoxStyle.DropDownList
        drop_CO2.Enabled = False
        drop_CO2.FormattingEnabled = True
        drop_CO2.Location = New Point(352, 88)
        drop_CO2.Name = "drop_CO2"
        drop_CO2.Size = New Size(128, 21)
        drop_CO2.TabIndex = 12
        ' 
        ' drop_Partner2
        ' 
        drop_Partner2.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Partner2.Enabled = False
        drop_Partner2.FormattingEnabled = True
        drop_Partner2.Location = New Point(488, 88)
        drop_Partner2.Name = "drop_Partner2"
        drop_Partner2.Size = New Size(128, 21)
        drop_Partner2.TabIndex = 13
        ' 
        ' drop_Color2
        ' 
        drop_Color2.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Color2.Enabled = False
        drop_Color2.FormattingEnabled = True
        drop_Color2.Location = New Point(624, 88)
        drop_Color2.Name = "drop_Color2"
        drop_Color2.Size = New Size(128, 21)
        drop_Color2.TabIndex = 14
        ' 
        ' drop_Team2
        ' 
        drop_Team2.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Team2.Enabled = False
        drop_Team2.FormattingEnabled = True
        drop_Team2.Location = New Point(760, 88)
        drop_Team2.Name = "drop_Team2"
        drop_Team2.Size = New Size(128, 21)
        drop_Team2.TabIndex = 15
        ' 
        ' text_P3
        ' 
        text_P3.Location = New Point(248, 116)
        text_P3.Name = "text_P3"
        text_P3.Size = New Size(96, 21)
        text_P3.TabIndex = 16
        text_P3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_CO3
        ' 
        drop_CO3.DropDownStyle = ComboBoxStyle.DropDownList
        drop_CO3.Enabled = False
        drop_CO3.FormattingEnabled = True
        drop_CO3.Location = New Point(352, 116)
        drop_CO3.Name = "drop_CO3"
        drop_CO3.Size = New Size(128, 21)
        drop_CO3.TabIndex = 17
        ' 
        ' drop_Partner3
        ' 
        drop_Partner3.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Partner3.Enabled = False
        drop_Partner3.FormattingEnabled = True
        drop_Partner3.Location = New Point(488, 116)
        drop_Partner3.Name = "drop_Partner3"
        drop_Partner3.Size = New Size(128, 21)
        drop_Partner3.TabIndex = 18
        ' 
        ' drop_Color3
        ' 
        drop_Color3.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Color3.Enabled = False
        drop_Color3.FormattingEnabled = True
        drop_Color3.Location = New Point(624, 116)
        drop_Color3.Name = "drop_Color3"
        drop_Color3.Size = New Size(128, 21)
        drop_Color3.TabIndex = 19
        ' 
        ' drop_Team3
        ' 
        drop_Team3.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Team3.Enabled = False
        drop_Team3.FormattingEnabled = True
        drop_Team3.Location = New Point(760, 116)
        drop_Team3.Name = "drop_Team3"
        drop_Team3.Size = New Size(128, 21)
        drop_Team3.TabIndex = 20
        ' 
        ' text_P4
        ' 
        text_P4.Location = New Point(248, 144)
        text_P4.Name = "text_P4"
        text_P4.Size = New Size(96, 21)
        text_P4.TabIndex = 21
        text_P4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_CO4
        ' 
        drop_CO4.DropDownStyle = ComboBoxStyle.DropDownList
        drop_CO4.Enabled = False
        drop_CO4.FormattingEnabled = True
        drop_CO4.Location = New Point(352, 144)
        drop_CO4.Name = "drop_CO4"
        drop_CO4.Size = New Size(128, 21)
        drop_CO4.TabIndex = 22
        ' 
        ' drop_Partner4
        ' 
        drop_Partner4.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Partner4.Enabled = False
        drop_Partner4.FormattingEnabled = True
        drop_Partner4.Location = New Point(488, 144)
        drop_Partner4.Name = "drop_Partner4"
        drop_Partner4.Size = New Size(128, 21)
        drop_Partner4.TabIndex = 23
        ' 
        ' drop_Color4
        ' 
        drop_Color4.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Color4.Enabled = False
        drop_Color4.FormattingEnabled = True
        drop_Color4.Location = New Point(624, 144)
        drop_Color4.Name = "drop_Color4"
        drop_Color4.Size = New Size(128, 21)
        drop_Color4.TabIndex = 24
        ' 
        ' drop_Team4
        ' 
        drop_Team4.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Team4.Enabled = False
        drop_Team4.FormattingEnabled = True
        drop_Team4.Location = New Point(760, 144)
        drop_Team4.Name = "drop_Team4"
        drop_Team4.Size = New Size(128, 21)
        drop_Team4.TabIndex = 25
        ' 
        ' text_Category
        ' 
        text_Category.Location = New Point(248, 184)
        text_Category.Name = "text_Category"
        text_Category.Size = New Size(136, 21)
        text_Category.TabIndex = 26
        text_Category.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_Category
        ' 
        drop_Category.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Category.Enabled = False
        drop_Category.FormattingEnabled = True
        drop_Category.Location = New Point(392, 184)
        drop_Category.Name = "drop_Category"
        drop_Category.Size = New Size(160, 21)
        drop_Category.TabIndex = 27
        ' 
        ' text_Players
        ' 
        text_Players.Location = New Point(576, 184)
        text_Players.Name = "text_Players"
        text_Players.Size = New Size(176, 21)
        text_Players.TabIndex = 28
        text_Players.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_Players
        ' 
        drop_Players.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Players.Enabled = False
        drop_Players.FormattingEnabled = True
        drop_Players.Location = New Point(760, 184)
        drop_Players.Name = "drop_Players"
        drop_Players.Size = New Size(128, 21)
        drop_Players.TabIndex = 29
        ' 
        ' text_Terrain
        ' 
        text_Terrain.Location = New Point(248, 212)
        text_Terrain.Name = "text_Terrain"
        text_Terrain.Size = New Size(136, 21)
        text_Terrain.TabIndex = 30
        text_Terrain.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_Terrain
        ' 
        drop_Terrain.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Terrain.Enabled = False
        drop_Terrain.FormattingEnabled = True
        drop_Terrain.Location = New Point(392, 212)
        drop_Terrain.Name = "drop_Terrain"
        drop_Terrain.Size = New Size(160, 21)
        drop_Terrain.TabIndex = 31
        ' 
        ' text_Edge
        ' 
        text_Edge.Location = New Point(576, 212)
        text_Edge.Name = "text_Edge"
        text_Edge.Size = New Size(176, 21)
        text_Edge.TabIndex = 32
        text_Edge.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_Edge
        ' 
        drop_Edge.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Edge.Enabled = False
        drop_Edge.FormattingEnabled = True
        drop_Edge.Location = New Point(760, 212)
        drop_Edge.Name = "drop_Edge"
        drop_Edge.Size = New Size(128, 21)
        drop_Edge.TabIndex = 33
        ' 
        ' text_Weather
        ' 
        text_Weather.Location = New Point(248, 240)
        text_Weather.Name = "text_Weather"
        text_Weather.Size = New Size(136, 21)
        text_Weather.TabIndex = 34
        text_Weather.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_Weather
        ' 
        drop_Weather.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Weather.Enabled = False
        drop_Weather.FormattingEnabled = True
        drop_Weather.Location = New Point(392, 240)
        drop_Weather.Name = "drop_Weather"
        drop_Weather.Size = New Size(160, 21)
        drop_Weather.TabIndex = 35
        ' 
        ' text_Fog
        ' 
        text_Fog.Location = New Point(576, 240)
        text_Fog.Name = "text_Fog"
        text_Fog.Size = New Size(176, 21)
        text_Fog.TabIndex = 36
        text_Fog.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' drop_Fog
        ' 
        drop_Fog.DropDownStyle = ComboBoxStyle.DropDownList
        drop_Fog.Enabled = False
        drop_Fog.FormattingEnabled = True
        drop_Fog.Location = New Point(760, 240)
        drop_Fog.Name = "drop_Fog"
        drop_Fog.Size = New Size(128, 21)
        drop_Fog.TabIndex = 37
        ' 
        ' text_ID
        ' 
        text_ID.Location = New Point(248, 280)
        text_ID.Name = "text_ID"
        text_ID.Size = New Size(136, 20)
        text_ID.TabIndex = 38
        text_ID.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Name
        ' 
        box_Name.Enabled = False
        box_Name.Location = New Point(392, 280)
        box_Name.Name = "box_Name"
        box_Name.Size = New Size(56, 20)
        box_Name.TabIndex = 39
        box_Name.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Top
        ' 
        text_Top.Location = New Point(464, 280)
        text_Top.Name = "text_Top"
        text_Top.Size = New Size(144, 20)
        text_Top.TabIndex = 40
        text_Top.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Top
        ' 
        box_Top.Enabled = False
        box_Top.Location = New Point(616, 280)
        box_Top.Name = "box_Top"
        box_Top.Size = New Size(56, 20)
        box_Top.TabIndex = 41
        box_Top.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Deployed
        ' 
        text_Deployed.Location = New Point(688, 280)
        text_Deployed.Name = "text_Deployed"
        text_Deployed.Size = New Size(136, 20)
        text_Deployed.TabIndex = 42
        text_Deployed.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Deployed
        ' 
        box_Deployed.Enabled = False
        box_Deployed.Location = New Point(832, 280)
        box_Deployed.Name = "box_Deployed"
        box_Deployed.Size = New Size(56, 20)
        box_Deployed.TabIndex = 43
        box_Deployed.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_AI
        ' 
        text_AI.Location = New Point(248, 308)
        text_AI.Name = "text_AI"
        text_AI.Size = New Size(136, 20)
        text_AI.TabIndex = 44
        text_AI.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_AI
        ' 
        box_AI.Enabled = False
        box_AI.Location = New Point(392, 308)
        box_AI.Name = "box_AI"
        box_AI.Size = New Size(56, 20)
        box_AI.TabIndex = 45
        box_AI.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Speed_NC
        ' 
        text_Speed_NC.Location = New Point(464, 308)
        text_Speed_NC.Name = "text_Speed_NC"
        text_Speed_NC.Size = New Size(144, 20)
        text_Speed_NC.TabIndex = 46
        text_Speed_NC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Speed_NC
        ' 
        box_Speed_NC.Enabled = False
        box_Speed_NC.Location = New Point(616, 308)
        box_Speed_NC.Name = "box_Speed_NC"
        box_Speed_NC.Size = New Size(56, 20)
        box_Speed_NC.TabIndex = 47
        box_Speed_NC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Speed_HC
        ' 
        text_Speed_HC.Location = New Point(688, 308)
        text_Speed_HC.Name = "text_Speed_HC"
        text_Speed_HC.Size = New Size(136, 20)
        text_Speed_HC.TabIndex = 48
        text_Speed_HC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Speed_HC
        ' 
        box_Speed_HC.Enabled = False
        box_Speed_HC.Location = New Point(832, 308)
        box_Speed_HC.Name = "box_Speed_HC"
        box_Speed_HC.Size = New Size(56, 20)
        box_Speed_HC.TabIndex = 49
        box_Speed_HC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Day_NC
        ' 
        text_Day_NC.Location = New Point(248, 336)
        text_Day_NC.Name = "text_Day_NC"
        text_Day_NC.Size = New Size(136, 20)
        text_Day_NC.TabIndex = 50
        text_Day_NC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Day_NC
        ' 
        box_Day_NC.Enabled = False
        box_Day_NC.Location = New Point(392, 336)
        box_Day_NC.Name = "box_Day_NC"
        box_Day_NC.Size = New Size(56, 20)
        box_Day_NC.TabIndex = 51
        box_Day_NC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Capt_NC
        ' 
        text_Capt_NC.Location = New Point(464, 336)
        text_Capt_NC.Name = "text_Capt_NC"
        text_Capt_NC.Size = New Size(144, 20)
        text_Capt_NC.TabIndex = 52
        text_Capt_NC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Capt_NC
        ' 
        box_Capt_NC.Enabled = False
        box_Capt_NC.Location = New Point(616, 336)
        box_Capt_NC.Name = "box_Capt_NC"
        box_Capt_NC.Size = New Size(56, 20)
        box_Capt_NC.TabIndex = 53
        box_Capt_NC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Time_NC
        ' 
        text_Time_NC.Location = New Point(688, 336)
        text_Time_NC.Name = "text_Time_NC"
        text_Time_NC.Size = New Size(136, 20)
        text_Time_NC.TabIndex = 54
        text_Time_NC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Time_NC
        ' 
        box_Time_NC.Enabled = False
        box_Time_NC.Location = New Point(832, 336)
        box_Time_NC.Name = "box_Time_NC"
        box_Time_NC.Size = New Size(56, 20)
        box_Time_NC.TabIndex = 55
        box_Time_NC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Day_HC
        ' 
        text_Day_HC.Location = New Point(248, 364)
        text_Day_HC.Name = "text_Day_HC"
        text_Day_HC.Size = New Size(136, 20)
        text_Day_HC.TabIndex = 56
        text_Day_HC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Day_HC
        ' 
        box_Day_HC.Enabled = False
        box_Day_HC.Location = New Point(392, 364)
        box_Day_HC.Name = "box_Day_HC"
        box_Day_HC.Size = New Size(56, 20)
        box_Day_HC.TabIndex = 57
        box_Day_HC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Capt_HC
        ' 
        text_Capt_HC.Location = New Point(464, 364)
        text_Capt_HC.Name = "text_Capt_HC"
        text_Capt_HC.Size = New Size(144, 20)
        text_Capt_HC.TabIndex = 58
        text_Capt_HC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Capt_HC
        ' 
        box_Capt_HC.Enabled = False
        box_Capt_HC.Location = New Point(616, 364)
        box_Capt_HC.Name = "box_Capt_HC"
        box_Capt_HC.Size = New Size(56, 20)
        box_Capt_HC.TabIndex = 59
        box_Capt_HC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Time_HC
        ' 
        text_Time_HC.Location = New Point(688, 364)
        text_Time_HC.Name = "text_Time_HC"
        text_Time_HC.Size = New Size(136, 20)
        text_Time_HC.TabIndex = 60
        text_Time_HC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Time_HC
        ' 
        box_Time_HC.Enabled = False
        box_Time_HC.Location = New Point(832, 364)
        box_Time_HC.Name = "box_Time_HC"
        box_Time_HC.Size = New Size(56, 20)
        box_Time_HC.TabIndex = 61
        box_Time_HC.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_RAM1
        ' 
        text_RAM1.Location = New Point(408, 404)
        text_RAM1.Name = "text_RAM1"
        text_RAM1.Size = New Size(88, 20)
        text_RAM1.TabIndex = 62
        text_RAM1.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Overlay1
        ' 
        text_Overlay1.Location = New Point(504, 404)
        text_Overlay1.Name = "text_Overlay1"
        text_Overlay1.Size = New Size(88, 20)
        text_Overlay1.TabIndex = 63
        text_Overlay1.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_MapNC
        ' 
        text_MapNC.Location = New Point(248, 428)
        text_MapNC.Name = "text_MapNC"
        text_MapNC.Size = New Size(152, 20)
        text_MapNC.TabIndex = 64
        text_MapNC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_MapNC
        ' 
        box_MapNC.Enabled = False
        box_MapNC.Location = New Point(408, 428)
        box_MapNC.Name = "box_MapNC"
        box_MapNC.Size = New Size(88, 20)
        box_MapNC.TabIndex = 65
        box_MapNC.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_MapNC_Overlay
        ' 
        box_MapNC_Overlay.Enabled = False
        box_MapNC_Overlay.Location = New Point(504, 428)
        box_MapNC_Overlay.Name = "box_MapNC_Overlay"
        box_MapNC_Overlay.Size = New Size(88, 20)
        box_MapNC_Overlay.TabIndex = 66
        box_MapNC_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_MapHC
        ' 
        text_MapHC.Location = New Point(248, 456)
        text_MapHC.Name = "text_MapHC"
        text_MapHC.Size = New Size(152, 20)
        text_MapHC.TabIndex = 67
        text_MapHC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_MapHC
        ' 
        box_MapHC.Enabled = False
        box_MapHC.Location = New Point(408, 456)
        box_MapHC.Name = "box_MapHC"
        box_MapHC.Size = New Size(88, 20)
        box_MapHC.TabIndex = 68
        box_MapHC.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_MapHC_Overlay
        ' 
        box_MapHC_Overlay.Enabled = False
        box_MapHC_Overlay.Location = New Point(504, 456)
        box_MapHC_Overlay.Name = "box_MapHC_Overlay"
        box_MapHC_Overlay.Size = New Size(88, 20)
        box_MapHC_Overlay.TabIndex = 69
        box_MapHC_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_UnitNC
        ' 
        text_UnitNC.Location = New Point(248, 484)
        text_UnitNC.Name = "text_UnitNC"
        text_UnitNC.Size = New Size(152, 20)
        text_UnitNC.TabIndex = 70
        text_UnitNC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_UnitNC
        ' 
        box_UnitNC.Enabled = False
        box_UnitNC.Location = New Point(408, 484)
        box_UnitNC.Name = "box_UnitNC"
        box_UnitNC.Size = New Size(88, 20)
        box_UnitNC.TabIndex = 71
        box_UnitNC.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_UnitNC_Overlay
        ' 
        box_UnitNC_Overlay.Enabled = False
        box_UnitNC_Overlay.Location = New Point(504, 484)
        box_UnitNC_Overlay.Name = "box_UnitNC_Overlay"
        box_UnitNC_Overlay.Size = New Size(88, 20)
        box_UnitNC_Overlay.TabIndex = 72
        box_UnitNC_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_UnitHC
        ' 
        text_UnitHC.Location = New Point(248, 512)
        text_UnitHC.Name = "text_UnitHC"
        text_UnitHC.Size = New Size(152, 20)
        text_UnitHC.TabIndex = 73
        text_UnitHC.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_UnitHC
        ' 
        box_UnitHC.Enabled = False
        box_UnitHC.Location = New Point(408, 512)
        box_UnitHC.Name = "box_UnitHC"
        box_UnitHC.Size = New Size(88, 20)
        box_UnitHC.TabIndex = 74
        box_UnitHC.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_UnitHC_Overlay
        ' 
        box_UnitHC_Overlay.Enabled = False
        box_UnitHC_Overlay.Location = New Point(504, 512)
        box_UnitHC_Overlay.Name = "box_UnitHC_Overlay"
        box_UnitHC_Overlay.Size = New Size(88, 20)
        box_UnitHC_Overlay.TabIndex = 75
        box_UnitHC_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_RAM2
        ' 
        text_RAM2.Location = New Point(768, 404)
        text_RAM2.Name = "text_RAM2"
        text_RAM2.Size = New Size(80, 20)
        text_RAM2.TabIndex = 76
        text_RAM2.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Overlay2
        ' 
        text_Overlay2.Location = New Point(856, 404)
        text_Overlay2.Name = "text_Overlay2"
        text_Overlay2.Size = New Size(80, 20)
        text_Overlay2.TabIndex = 77
        text_Overlay2.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Dialog1
        ' 
        text_Dialog1.Location = New Point(608, 428)
        text_Dialog1.Name = "text_Dialog1"
        text_Dialog1.Size = New Size(152, 20)
        text_Dialog1.TabIndex = 78
        text_Dialog1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Dialog1
        ' 
        box_Dialog1.Enabled = False
        box_Dialog1.Location = New Point(768, 428)
        box_Dialog1.Name = "box_Dialog1"
        box_Dialog1.Size = New Size(80, 20)
        box_Dialog1.TabIndex = 79
        box_Dialog1.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_Dialog1_Overlay
        ' 
        box_Dialog1_Overlay.Enabled = False
        box_Dialog1_Overlay.Location = New Point(856, 428)
        box_Dialog1_Overlay.Name = "box_Dialog1_Overlay"
        box_Dialog1_Overlay.Size = New Size(80, 20)
        box_Dialog1_Overlay.TabIndex = 80
        box_Dialog1_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Dialog2
        ' 
        text_Dialog2.Location = New Point(608, 456)
        text_Dialog2.Name = "text_Dialog2"
        text_Dialog2.Size = New Size(152, 20)
        text_Dialog2.TabIndex = 81
        text_Dialog2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Dialog2
        ' 
        box_Dialog2.Enabled = False
        box_Dialog2.Location = New Point(768, 456)
        box_Dialog2.Name = "box_Dialog2"
        box_Dialog2.Size = New Size(80, 20)
        box_Dialog2.TabIndex = 82
        box_Dialog2.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_Dialog2_Overlay
        ' 
        box_Dialog2_Overlay.Enabled = False
        box_Dialog2_Overlay.Location = New Point(856, 456)
        box_Dialog2_Overlay.Name = "box_Dialog2_Overlay"
        box_Dialog2_Overlay.Size = New Size(80, 20)
        box_Dialog2_Overlay.TabIndex = 83
        box_Dialog2_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Dialog3
        ' 
        text_Dialog3.Location = New Point(608, 484)
        text_Dialog3.Name = "text_Dialog3"
        text_Dialog3.Size = New Size(152, 20)
        text_Dialog3.TabIndex = 84
        text_Dialog3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Dialog3
        ' 
        box_Dialog3.Enabled = False
        box_Dialog3.Location = New Point(768, 484)
        box_Dialog3.Name = "box_Dialog3"
        box_Dialog3.Size = New Size(80, 20)
        box_Dialog3.TabIndex = 85
        box_Dialog3.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_Dialog3_Overlay
        ' 
        box_Dialog3_Overlay.Enabled = False
        box_Dialog3_Overlay.Location = New Point(856, 484)
        box_Dialog3_Overlay.Name = "box_Dialog3_Overlay"
        box_Dialog3_Overlay.Size = New Size(80, 20)
        box_Dialog3_Overlay.TabIndex = 86
        box_Dialog3_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Dialog4
        ' 
        text_Dialog4.Location = New Point(608, 512)
        text_Dialog4.Name = "text_Dialog4"
        text_Dialog4.Size = New Size(152, 20)
        text_Dialog4.TabIndex = 87
        text_Dialog4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Dialog4
        ' 
        box_Dialog4.Enabled = False
        box_Dialog4.Location = New Point(768, 512)
        box_Dialog4.Name = "box_Dialog4"
        box_Dialog4.Size = New Size(80, 20)
        box_Dialog4.TabIndex = 88
        box_Dialog4.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_Dialog4_Overlay
        ' 
        box_Dialog4_Overlay.Enabled = False
        box_Dialog4_Overlay.Location = New Point(856, 512)
        box_Dialog4_Overlay.Name = "box_Dialog4_Overlay"
        box_Dialog4_Overlay.Size = New Size(80, 20)
        box_Dialog4_Overlay.TabIndex = 89
        box_Dialog4_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_RAM3
        ' 
        text_RAM3.Location = New Point(408, 548)
        text_RAM3.Name = "text_RAM3"
        text_RAM3.Size = New Size(88, 20)
        text_RAM3.TabIndex = 90
        text_RAM3.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Overlay3
        ' 
        text_Overlay3.Location = New Point(504, 548)
        text_Overlay3.Name = "text_Overlay3"
        text_Overlay3.Size = New Size(88, 20)
        text_Overlay3.TabIndex = 91
        text_Overlay3.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_List
        ' 
        text_List.Location = New Point(248, 568)
        text_List.Name = "text_List"
        text_List.Size = New Size(152, 48)
        text_List.TabIndex = 92
        text_List.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_List
        ' 
        box_List.Enabled = False
        box_List.Location = New Point(408, 582)
        box_List.Name = "box_List"
        box_List.Size = New Size(88, 20)
        box_List.TabIndex = 93
        box_List.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_List_Overlay
        ' 
        box_List_Overlay.Enabled = False
        box_List_Overlay.Location = New Point(504, 582)
        box_List_Overlay.Name = "box_List_Overlay"
        box_List_Overlay.Size = New Size(88, 20)
        box_List_Overlay.TabIndex = 94
        box_List_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_RAM4
        ' 
        text_RAM4.Location = New Point(768, 548)
        text_RAM4.Name = "text_RAM4"
        text_RAM4.Size = New Size(80, 20)
        text_RAM4.TabIndex = 95
        text_RAM4.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Overlay4
        ' 
        text_Overlay4.Location = New Point(856, 548)
        text_Overlay4.Name = "text_Overlay4"
        text_Overlay4.Size = New Size(80, 20)
        text_Overlay4.TabIndex = 96
        text_Overlay4.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' text_Name
        ' 
        text_Name.Location = New Point(608, 582)
        text_Name.Name = "text_Name"
        text_Name.Size = New Size(152, 20)
        text_Name.TabIndex = 97
        text_Name.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Name_RAM
        ' 
        box_Name_RAM.Enabled = False
        box_Name_RAM.Location = New Point(768, 582)
        box_Name_RAM.Name = "box_Name_RAM"
        box_Name_RAM.Size = New Size(80, 20)
        box_Name_RAM.TabIndex = 98
        box_Name_RAM.TextAlign = HorizontalAlignment.Center
        ' 
        ' box_Name_Overlay
        ' 
        box_Name_Overlay.Enabled = False
        box_Name_Overlay.Location = New Point(856, 582)
        box_Name_Overlay.Name = "box_Name_Overlay"
        box_Name_Overlay.Size = New Size(80, 20)
        box_Name_Overlay.TabIndex = 99
        box_Name_Overlay.TextAlign = HorizontalAlignment.Center
        ' 
        ' button_Overlay
        ' 
        button_Overlay.Enabled = False
        button_Overlay.Location = New Point(248, 628)
        button_Overlay.Name = "button_Overlay"
        button_Overlay.Size = New Size(336, 44)
        button_Overlay.TabIndex = 100
        button_Overlay.UseVisualStyleBackColor = True
        ' 
        ' button_RAM
        ' 
        button_RAM.Enabled = False
        button_RAM.Location = New Point(600, 628)
        button_RAM.Name = "button_RAM"
        button_RAM.Size = New Size(336, 44)
        button_RAM.TabIndex = 101
        button_RAM.UseVisualStyleBackColor = True
        ' 
        ' form_Main
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(948, 684)
        Controls.Add(button_RAM)
        Controls.Add(button_Overlay)
        Controls.Add(box_Name_Overlay)
        Controls.Add(box_Name_RAM)
        Controls.Add(text_Name)
        Controls.Add(text_Overlay4)
        Controls.Add(text_RAM4)
        Controls.Add(box_List_Overlay)
        Controls.Add(box_List)
        Controls.Add(text_List)
        Controls.Add(text_Overlay3)
        Controls.Add(text_RAM3)
        Controls.Add(box_Dialog4_Overlay)
        Controls.Add(box_Dialog4)
        Controls.Add(text_Dialog4)
        Controls.Add(box_Dialog3_Overlay)
        Controls.Add(box_Dialog3)
        Controls.Add(text_Dialog3)
        Controls.Add(box_Dialog2_Overlay)
        Controls.Add(box_Dialog2)
        Controls.Add(text_Dialog2)
        Controls.Add(box_Dialog1_Overlay)
        Controls.Add(box_Dialog1)
        Controls.Add(text_Dialog1)
        Controls.Add(text_Overlay2)
        Controls.Add(text_RAM2)
        Controls.Add(box_UnitHC_Overlay)
        Controls.Add(box_UnitHC)
        Controls.Add(text_UnitHC)
        Controls.Add(box_UnitNC_Overlay)
        Controls.Add(box_UnitNC)
        Controls.Add(text_UnitNC)
        Controls.Add(box_MapHC_Overlay)
        Controls.Add(box_MapHC)
        Controls.Add(text_MapHC)
        Controls.Add(box_MapNC_Overlay)
        Controls.Add(box_MapNC)
        Controls.Add(text_MapNC)
        Controls.Add(text_Overlay1)
        Controls.Add(text_RAM1)
        Controls.Add(box_Time_HC)
        Controls.Add(text_Time_HC)
        Controls.Add(box_Capt_HC)
        Controls.Add(text_Capt_HC)
        Controls.Add(box_Day_HC)
        Controls.Add(text_Day_HC)
        Controls.Add(box_Time_NC)
        Controls.Add(text_Time_NC)
        Controls.Add(box_Capt_NC)
        Controls.Add(text_Capt_NC)
        Controls.Add(box_Day_NC)
        Controls.Add(text_Day_NC)
        Controls.Add(box_Speed_HC)
        Controls.Add(text_Speed_HC)
        Controls.Add(box_Speed_NC)
        Controls.Add(text_Speed_NC)
        Controls.Add(box_AI)
        Controls.Add(text_AI)
        Controls.Add(box_Deployed)
        Controls.Add(text_Deployed)
        Controls.Add(box_Top)
        Controls.Add(text_Top)
        Controls.Add(box_Name)
        Controls.Add(text_ID)
        Controls.Add(drop_Fog)
        Controls.Add(text_Fog)
        Controls.Add(drop_Weather)
        Controls.Add(text_Weather)
        Controls.Add(drop_Edge)
        Controls.Add(text_Edge)
        Controls.Add(drop_Terrain)
        Controls.Add(text_Terrain)
        Controls.Add(drop_Players)
        Controls.Add(text_Players)
        Controls.Add(drop_Category)
        Controls.Add(text_Category)
        Controls.Add(drop_Team4)
        Controls.Add(drop_Color4)
        Controls.Add(drop_Partner4)
        Controls.Add(drop_CO4)
        Controls.Add(text_P4)
        Controls.Add(drop_Team3)
        Controls.Add(drop_Color3)
        Controls.Add(drop_Partner3)
        Controls.Add(drop_CO3)
        Controls.Add(text_P3)
        Controls.Add(drop_Team2)
        Controls.Add(drop_Color2)
        Controls.Add(drop_Partner2)
        Controls.Add(drop_CO2)
        Controls.Add(text_P2)
        Controls.Add(drop_Team1)
        Controls.Add(drop_Color1)
        Controls.Add(drop_Partner1)
        Controls.Add(drop_CO1)
        Controls.Add(text_P1)
        Controls.Add(text_Team)
        Controls.Add(text_Color)
        Controls.Add(text_Partner)
        Controls.Add(text_CO)
        Controls.Add(list_Map)
        Controls.Add(MenuStrip)
        FormBorderStyle = FormBorderStyle.FixedSingle
        MainMenuStrip = MenuStrip
        MaximizeBox = False
        Name = "form_Main"
        StartPosition = FormStartPosition.CenterScreen
        Text = "AWDS"
        MenuStrip.ResumeLayout(False)
        MenuStrip.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents File As ToolStripMenuItem
    Friend WithEvents Open As ToolStripMenuItem
    Friend WithEvents About As ToolStripMenuItem
    Friend WithEvents menu_Region As ToolStripMenuItem
    Friend WithEvents US As ToolStripMenuItem
    Friend WithEvents EU As ToolStripMenuItem
    Friend WithEvents JP As ToolStripMenuItem
    Friend WithEvents list_Map As ListBox
    Friend WithEvents text_P1 As Label
    Friend WithEvents text_CO As Label
    Friend WithEvents text_Partner As Label
    Friend WithEvents text_Team As Label
    Friend WithEvents text_Color As Label
    Friend WithEvents drop_CO1 As ComboBox
    Friend WithEvents drop_Partner1 As ComboBox
    Friend WithEvents drop_Color1 As ComboBox
    Friend WithEvents drop_Team1 As ComboBox
    Friend WithEvents drop_Team2 As ComboBox
    Friend WithEvents drop_Color2 As ComboBox
    Friend WithEvents drop_Partner2 As ComboBox
    Friend WithEvents drop_CO2 As ComboBox
    Friend WithEvents text_P2 As Label
    Friend WithEvents Open_File As OpenFileDialog
    Friend WithEvents drop_Team3 As ComboBox
    Friend WithEvents drop_Color3 As ComboBox
    Friend WithEvents drop_Partner3 As ComboBox
    Friend WithEvents drop_CO3 As ComboBox
    Friend WithEvents text_P3 As Label
    Friend WithEvents drop_Team4 As ComboBox
    Friend WithEvents drop_Color4 As ComboBox
    Friend WithEvents drop_Partner4 As ComboBox
    Friend WithEvents drop_CO4 As ComboBox
    Friend WithEvents text_P4 As Label
    Friend WithEvents drop_Edge As ComboBox
    Friend WithEvents drop_Fog As ComboBox
    Friend WithEvents drop_Weather As ComboBox
    Friend WithEvents drop_Terrain As ComboBox
    Friend WithEvents text_Fog As Label
    Friend WithEvents text_Edge As Label
    Friend WithEvents text_Weather As Label
    Friend WithEvents text_Terrain As Label
    Friend WithEvents drop_Players As ComboBox
    Friend WithEvents drop_Category As ComboBox
    Friend WithEvents text_Category As Label
    Friend WithEvents text_Players As Label
    Friend WithEvents Save As ToolStripMenuItem
    Friend WithEvents box_Name As TextBox
    Friend WithEvents box_Top As TextBox
    Friend WithEvents text_Speed_NC As Label
    Friend WithEvents text_AI As Label
    Friend WithEvents text_Deployed As Label
    Friend WithEvents text_Top As Label
    Friend WithEvents text_Speed_HC As Label
    Friend WithEvents box_Deployed As TextBox
    Friend WithEvents box_AI As TextBox
    Friend WithEvents box_Speed_NC As TextBox
    Friend WithEvents box_Speed_HC As TextBox
    Friend WithEvents box_MapNC As TextBox
    Friend WithEvents text_MapNC As Label
    Friend WithEvents text_MapHC As Label
    Friend WithEvents box_MapHC As TextBox
    Friend WithEvents text_UnitNC As Label
    Friend WithEvents box_UnitNC As TextBox
    Friend WithEvents text_UnitHC As Label
    Friend WithEvents box_UnitHC As TextBox
    Friend WithEvents text_Dialog4 As Label
    Friend WithEvents text_Dialog3 As Label
    Friend WithEvents box_Dialog3 As TextBox
    Friend WithEvents text_Dialog2 As Label
    Friend WithEvents box_Dialog2 As TextBox
    Friend WithEvents text_Dialog1 As Label
    Friend WithEvents box_Dialog1 As TextBox
    Friend WithEvents box_Dialog4 As TextBox
    Friend WithEvents box_Time_HC As TextBox
    Friend WithEvents box_Time_NC As TextBox
    Friend WithEvents box_Capt_HC As TextBox
    Friend WithEvents box_Capt_NC As TextBox
    Friend WithEvents text_Time_HC As Label
    Friend WithEvents text_Day_HC As Label
    Friend WithEvents text_Capt_NC As Label
    Friend WithEvents text_Capt_HC As Label
    Friend WithEvents text_Time_NC As Label
    Friend WithEvents box_Day_HC As TextBox
    Friend WithEvents box_Day_NC As TextBox
    Friend WithEvents text_Day_NC As Label
    Friend WithEvents text_List As Label
    Friend WithEvents box_List As TextBox
    Friend WithEvents text_RAM1 As Label
    Friend WithEvents text_Overlay1 As Label
    Friend WithEvents box_UnitHC_Overlay As TextBox
    Friend WithEvents box_UnitNC_Overlay As TextBox
    Friend WithEvents box_MapHC_Overlay As TextBox
    Friend WithEvents box_MapNC_Overlay As TextBox
    Friend WithEvents button_Overlay As Button
    Friend WithEvents button_RAM As Button
    Friend WithEvents text_Overlay2 As Label
    Friend WithEvents text_RAM2 As Label
    Friend WithEvents box_Dialog4_Overlay As TextBox
    Friend WithEvents box_Dialog3_Overlay As TextBox
    Friend WithEvents box_Dialog2_Overlay As TextBox
    Friend WithEvents box_Dialog1_Overlay As TextBox
    Friend WithEvents box_List_Overlay As TextBox
    Friend WithEvents text_Overlay3 As Label
    Friend WithEvents text_RAM3 As Label
    Friend WithEvents text_Overlay4 As Label
    Friend WithEvents box_Name_Overlay As TextBox
    Friend WithEvents text_RAM4 As Label
    Friend WithEvents box_Name_RAM As TextBox
    Friend WithEvents text_ID As Label
    Friend WithEvents text_Name As Label
End Class
