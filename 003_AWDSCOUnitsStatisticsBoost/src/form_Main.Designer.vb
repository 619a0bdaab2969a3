Partial Class form_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Main))
        Over_Arm = New OpenFileDialog()
        Menu_Strip = New MenuStrip()
        menu_File = New ToolStripMenuItem()
        menu_Arm = New ToolStripMenuItem()
        menu_Region = New ToolStripMenuItem()
        US = New ToolStripMenuItem()
        EU = New ToolStripMenuItem()
        JP = New ToolStripMenuItem()
        menu_About = New ToolStripMenuItem()
        Pic_Unit = New ImageList(components)
        button_Save1 = New Button()
        button_Load = New Button()
        frame_Edit = New CustomGroupBox()
        button_Save2 = New Button()
        number_Ran = New NumericUpDown()
        number_Mov = New NumericUpDown()
        number_Def = New NumericUpDown()
        number_Fir = New NumericUpDown()
        text_Edit_Ran = New Label()
        text_Edit_Mov = New Label()
        text_Edit_Def = New Label()
        text_Edit_Fir = New Label()
        text_Edit_Off = New Label()
        box_Off = New TextBox()
        frame_Units = New CustomGroupBox()
        text_Units11 = New Label()
        box_Units11_Ran = New Label()
        box_Units11_Mov = New Label()
        box_Units11_Def = New Label()
        box_Units11_Fir = New Label()
        box_Units11 = New TextBox()
        text_Units10 = New Label()
        box_Units10_Ran = New Label()
        box_Units10_Mov = New Label()
        box_Units10_Def = New Label()
        box_Units10_Fir = New Label()
        box_Units10 = New TextBox()
        text_Units9 = New Label()
        box_Units9_Ran = New Label()
        box_Units9_Mov = New Label()
        box_Units9_Def = New Label()
        box_Units9_Fir = New Label()
        box_Units9 = New TextBox()
        text_Units8 = New Label()
        box_Units8_Ran = New Label()
        box_Units8_Mov = New Label()
        box_Units8_Def = New Label()
        box_Units8_Fir = New Label()
        box_Units8 = New TextBox()
        text_Units7 = New Label()
        box_Units7_Ran = New Label()
        box_Units7_Mov = New Label()
        box_Units7_Def = New Label()
        box_Units7_Fir = New Label()
        box_Units7 = New TextBox()
        text_Units6 = New Label()
        box_Units6_Ran = New Label()
        box_Units6_Mov = New Label()
        box_Units6_Def = New Label()
        box_Units6_Fir = New Label()
        box_Units6 = New TextBox()
        text_Units5 = New Label()
        box_Units5_Ran = New Label()
        box_Units5_Mov = New Label()
        box_Units5_Def = New Label()
        box_Units5_Fir = New Label()
        box_Units5 = New TextBox()
        text_Units4 = New Label()
        box_Units4_Ran = New Label()
        box_Units4_Mov = New Label()
        box_Units4_Def = New Label()
        box_Units4_Fir = New Label()
        box_Units4 = New TextBox()
        text_Units3 = New Label()
        box_Units3_Ran = New Label()
        box_Units3_Mov = New Label()
        box_Units3_Def = New Label()
        box_Units3_Fir = New Label()
        box_Units3 = New TextBox()
        text_Units2 = New Label()
        box_Units2_Ran = New Label()
        box_Units2_Mov = New Label()
        box_Units2_Def = New Label()
        box_Units2_Fir = New Label()
        box_Units2 = New TextBox()
        text_Units1 = New Label()
        box_Units1_Ran = New Label()
        box_Units1_Mov = New Label()
        box_Units1_Def = New Label()
        box_Units1_Fir = New Label()
        text_Units_Ran = New Label()
        text_Units_Mov = New Label()
        text_Units_Def = New Label()
        text_Units_Fir = New Label()
        text_Units_Off = New Label()
        box_Units1 = New TextBox()
        frame_Pointer = New CustomGroupBox()
        list_When = New ListBox()
        text_CO = New Label()
        drop_CO = New ComboBox()
        Menu_Strip.SuspendLayout()
        frame_Edit.SuspendLayout()
        CType(number_Ran, ComponentModel.ISupportInitialize).BeginInit()
        CType(number_Mov, ComponentModel.ISupportInitialize).BeginInit()
        CType(number_Def, ComponentModel.ISupportInitialize).BeginInit()
        CType(number_Fir, ComponentModel.ISupportInitialize).BeginInit()
        frame_Units.SuspendLayout()
        frame_Pointer.SuspendLayout()
        SuspendLayout()
        ' 
        ' Over_Arm
        ' 
        Over_Arm.FileName = "Over_Arm"
        Over_Arm.Filter = "arm9 (.bin) | arm9.bin"
        ' 
        ' Menu_Strip
        ' 
        Menu_Strip.Font = New Font("Segoe UI", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Menu_Strip.ImageScalingSize = New Size(20, 20)
        Menu_Strip.Items.AddRange(New ToolStripItem() {menu_File, menu_Region, menu_About})
        Menu_Strip.Location = New Point(0, 0)
        Menu_Strip.Name = "Menu_Strip"
        Menu_Strip.Size = New Size(1195, 31)
        Menu_Strip.TabIndex = 141
        Menu_Strip.Text = "Menu_Strip"
        ' 
        ' menu_File
        ' 
        menu_File.DropDownItems.AddRange(New ToolStripItem() {menu_Arm})
        menu_File.Name = "menu_File"
        menu_File.Size = New Size(32, 27)
        menu_File.Text = "F"
        ' 
        ' menu_Arm
        ' 
        menu_Arm.Name = "menu_Arm"
        menu_Arm.Size = New Size(105, 28)
        menu_Arm.Text = "A"
        ' 
        ' menu_Region
        ' 
        menu_Region.DropDownItems.AddRange(New ToolStripItem() {US, EU, JP})
        menu_Region.Name = "menu_Region"
        menu_Region.Size = New Size(34, 27)
        menu_Region.Text = "R"
        ' 
        ' US
        ' 
        US.Name = "US"
        US.Size = New Size(115, 28)
        US.Text = "US"
        ' 
        ' EU
        ' 
        EU.Name = "EU"
        EU.Size = New Size(115, 28)
        EU.Text = "EU"
        ' 
        ' JP
        ' 
        JP.Name = "JP"
        JP.Size = New Size(115, 28)
        JP.Text = "JP"
        ' 
        ' menu_About
        ' 
        menu_About.Name = "menu_About"
        menu_About.Size = New Size(35, 27)
        menu_About.Text = "A"
        ' 
        ' Pic_Unit
        ' 
        Pic_Unit.ImageStream = CType(resources.GetObject("Pic_Unit.ImageStream"), ImageListStreamer)
        Pic_Unit.TransparentColor = Color.Transparent
        Pic_Unit.Images.SetKeyName(0, "Blank.gif")
        Pic_Unit.Images.SetKeyName(1, "Plain.gif")
        Pic_Unit.Images.SetKeyName(2, "Forest.gif")
        Pic_Unit.Images.SetKeyName(3, "Mountain.gif")
        Pic_Unit.Images.SetKeyName(4, "Road.gif")
        Pic_Unit.Images.SetKeyName(5, "Bridge.gif")
        Pic_Unit.Images.SetKeyName(6, "Sea.gif")
        Pic_Unit.Images.SetKeyName(7, "Shoal.gif")
        Pic_Unit.Images.SetKeyName(8, "Reef.gif")
        Pic_Unit.Images.SetKeyName(9, "River.gif")
        Pic_Unit.Images.SetKeyName(10, "HQ.gif")
        Pic_Unit.Images.SetKeyName(11, "City.gif")
        Pic_Unit.Images.SetKeyName(12, "Base.gif")
        Pic_Unit.Images.SetKeyName(13, "Airport.gif")
        Pic_Unit.Images.SetKeyName(14, "Port.gif")
        Pic_Unit.Images.SetKeyName(15, "Lab.gif")
        Pic_Unit.Images.SetKeyName(16, "Tower.gif")
        Pic_Unit.Images.SetKeyName(17, "Silo1.gif")
        Pic_Unit.Images.SetKeyName(18, "Silo2.gif")
        Pic_Unit.Images.SetKeyName(19, "Pipe1.gif")
        Pic_Unit.Images.SetKeyName(20, "Pipe2.gif")
        ' 
        ' button_Save1
        ' 
        button_Save1.Enabled = False
        button_Save1.Font = New Font("Microsoft Sans Serif", 13.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        button_Save1.Location = New Point(16, 328)
        button_Save1.Name = "button_Save1"
        button_Save1.Size = New Size(216, 72)
        button_Save1.TabIndex = 208
        button_Save1.Text = "Save"
        button_Save1.UseVisualStyleBackColor = True
        ' 
        ' button_Load
        ' 
        button_Load.Enabled = False
        button_Load.Font = New Font("Microsoft Sans Serif", 13.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        button_Load.Location = New Point(16, 248)
        button_Load.Name = "button_Load"
        button_Load.Size = New Size(216, 72)
        button_Load.TabIndex = 202
        button_Load.Text = "Load"
        button_Load.UseVisualStyleBackColor = True
        ' 
        ' frame_Edit
        ' 
        frame_Edit.BorderColor = Color.Black
        frame_Edit.Controls.Add(button_Save2)
        frame_Edit.Controls.Add(number_Ran)
        frame_Edit.Controls.Add(number_Mov)
        frame_Edit.Controls.Add(number_Def)
        frame_Edit.Controls.Add(number_Fir)
        frame_Edit.Controls.Add(text_Edit_Ran)
        frame_Edit.Controls.Add(text_Edit_Mov)
        frame_Edit.Controls.Add(text_Edit_Def)
        frame_Edit.Controls.Add(text_Edit_Fir)
        frame_Edit.Controls.Add(text_Edit_Off)
        frame_Edit.Controls.Add(box_Off)
        frame_Edit.Font = New Font("Microsoft Sans Serif", 10.2F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        frame_Edit.Location = New Point(248, 472)
        frame_Edit.Name = "frame_Edit"
        frame_Edit.Size = New Size(936, 104)
        frame_Edit.TabIndex = 210
        frame_Edit.TabStop = False
        frame_Edit.Text = "Edit"
        ' 
        ' button_Save2
        ' 
        button_Save2.Enabled = False
        button_Save2.Font = New Font("Microsoft Sans Serif", 13.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        button_Save2.Location = New Point(16, 32)
        button_Save2.Name = "button_Save2"
        button_Save2.Size = New Size(208, 64)
        button_Save2.TabIndex = 286
        button_Save2.Text = "Save"
        button_Save2.UseVisualStyleBackColor = True
        ' 
        ' number_Ran
        ' 
        number_Ran.Enabled = False
        number_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        number_Ran.Location = New Point(800, 64)
        number_Ran.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        number_Ran.Minimum = New Decimal(New Integer() {1, 0, 0, Integer.MinValue})
        number_Ran.Name = "number_Ran"
        number_Ran.ReadOnly = True
        number_Ran.Size = New Size(128, 28)
        number_Ran.TabIndex = 285
        number_Ran.TextAlign = HorizontalAlignment.Center
        ' 
        ' number_Mov
        ' 
        number_Mov.Enabled = False
        number_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        number_Mov.Location = New Point(664, 64)
        number_Mov.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        number_Mov.Minimum = New Decimal(New Integer() {2, 0, 0, Integer.MinValue})
        number_Mov.Name = "number_Mov"
        number_Mov.ReadOnly = True
        number_Mov.Size = New Size(128, 28)
        number_Mov.TabIndex = 284
        number_Mov.TextAlign = HorizontalAlignment.Center
        ' 
        ' number_Def
        ' 
        number_Def.Enabled = False
        number_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        number_Def.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        number_Def.Location = New Point(528, 64)
        number_Def.Minimum = New Decimal(New Integer() {90, 0, 0, Integer.MinValue})
        number_Def.Name = "number_Def"
        number_Def.ReadOnly = True
        number_Def.Size = New Size(128, 28)
        number_Def.TabIndex = 283
        number_Def.TextAlign = HorizontalAlignment.Center
        ' 
        ' number_Fir
        ' 
        number_Fir.Enabled = False
        number_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        number_Fir.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        number_Fir.Location = New Point(392, 64)
        number_Fir.Minimum = New Decimal(New Integer() {90, 0, 0, Integer.MinValue})
        number_Fir.Name = "number_Fir"
        number_Fir.ReadOnly = True
        number_Fir.Size = New Size(128, 28)
        number_Fir.TabIndex = 282
        number_Fir.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Edit_Ran
        ' 
        text_Edit_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Edit_Ran.ImageAlign = ContentAlignment.MiddleRight
        text_Edit_Ran.Location = New Point(800, 32)
        text_Edit_Ran.Name = "text_Edit_Ran"
        text_Edit_Ran.Size = New Size(128, 31)
        text_Edit_Ran.TabIndex = 281
        text_Edit_Ran.Text = "Dis"
        text_Edit_Ran.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Edit_Mov
        ' 
        text_Edit_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Edit_Mov.ImageAlign = ContentAlignment.MiddleRight
        text_Edit_Mov.Location = New Point(664, 32)
        text_Edit_Mov.Name = "text_Edit_Mov"
        text_Edit_Mov.Size = New Size(128, 31)
        text_Edit_Mov.TabIndex = 280
        text_Edit_Mov.Text = "Move"
        text_Edit_Mov.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Edit_Def
        ' 
        text_Edit_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Edit_Def.ImageAlign = ContentAlignment.MiddleRight
        text_Edit_Def.Location = New Point(528, 32)
        text_Edit_Def.Name = "text_Edit_Def"
        text_Edit_Def.Size = New Size(128, 31)
        text_Edit_Def.TabIndex = 279
        text_Edit_Def.Text = "Def"
        text_Edit_Def.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Edit_Fir
        ' 
        text_Edit_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Edit_Fir.ImageAlign = ContentAlignment.MiddleRight
        text_Edit_Fir.Location = New Point(392, 32)
        text_Edit_Fir.Name = "text_Edit_Fir"
        text_Edit_Fir.Size = New Size(128, 31)
        text_Edit_Fir.TabIndex = 278
        text_Edit_Fir.Text = "Fire"
        text_Edit_Fir.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Edit_Off
        ' 
        text_Edit_Off.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Edit_Off.ImageAlign = ContentAlignment.MiddleRight
        text_Edit_Off.Location = New Point(240, 32)
        text_Edit_Off.Name = "text_Edit_Off"
        text_Edit_Off.Size = New Size(136, 31)
        text_Edit_Off.TabIndex = 277
        text_Edit_Off.Text = "Off"
        text_Edit_Off.TextAlign = ContentAlignment.TopCenter
        ' 
        ' box_Off
        ' 
        box_Off.Enabled = False
        box_Off.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Off.Location = New Point(240, 64)
        box_Off.MaxLength = 6
        box_Off.Name = "box_Off"
        box_Off.ShortcutsEnabled = False
        box_Off.Size = New Size(136, 27)
        box_Off.TabIndex = 276
        box_Off.Text = "0"
        box_Off.TextAlign = HorizontalAlignment.Center
        ' 
        ' frame_Units
        ' 
        frame_Units.BorderColor = Color.Black
        frame_Units.Controls.Add(text_Units11)
        frame_Units.Controls.Add(box_Units11_Ran)
        frame_Units.Controls.Add(box_Units11_Mov)
        frame_Units.Controls.Add(box_Units11_Def)
        frame_Units.Controls.Add(box_Units11_Fir)
        frame_Units.Controls.Add(box_Units11)
        frame_Units.Controls.Add(text_Units10)
        frame_Units.Controls.Add(box_Units10_Ran)
        frame_Units.Controls.Add(box_Units10_Mov)
        frame_Units.Controls.Add(box_Units10_Def)
        frame_Units.Controls.Add(box_Units10_Fir)
        frame_Units.Controls.Add(box_Units10)
        frame_Units.Controls.Add(text_Units9)
        frame_Units.Controls.Add(box_Units9_Ran)
        frame_Units.Controls.Add(box_Units9_Mov)
        frame_Units.Controls.Add(box_Units9_Def)
        frame_Units.Controls.Add(box_Units9_Fir)
        frame_Units.Controls.Add(box_Units9)
        frame_Units.Controls.Add(text_Units8)
        frame_Units.Controls.Add(box_Units8_Ran)
        frame_Units.Controls.Add(box_Units8_Mov)
        frame_Units.Controls.Add(box_Units8_Def)
        frame_Units.Controls.Add(box_Units8_Fir)
        frame_Units.Controls.Add(box_Units8)
        frame_Units.Controls.Add(text_Units7)
        frame_Units.Controls.Add(box_Units7_Ran)
        frame_Units.Controls.Add(box_Units7_Mov)
        frame_Units.Controls.Add(box_Units7_Def)
        frame_Units.Controls.Add(box_Units7_Fir)
        frame_Units.Controls.Add(box_Units7)
        frame_Units.Controls.Add(text_Units6)
        frame_Units.Controls.Add(box_Units6_Ran)
        frame_Units.Controls.Add(box_Units6_Mov)
        frame_Units.Controls.Add(box_Units6_Def)
        frame_Units.Controls.Add(box_Units6_Fir)
        frame_Units.Controls.Add(box_Units6)
        frame_Units.Controls.Add(text_Units5)
        frame_Units.Controls.Add(box_Units5_Ran)
        frame_Units.Controls.Add(box_Units5_Mov)
        frame_Units.Controls.Add(box_Units5_Def)
        frame_Units.Controls.Add(box_Units5_Fir)
        frame_Units.Controls.Add(box_Units5)
        frame_Units.Controls.Add(text_Units4)
        frame_Units.Controls.Add(box_Units4_Ran)
        frame_Units.Controls.Add(box_Units4_Mov)
        frame_Units.Controls.Add(box_Units4_Def)
        frame_Units.Controls.Add(box_Units4_Fir)
        frame_Units.Controls.Add(box_Units4)
        frame_Units.Controls.Add(text_Units3)
        frame_Units.Controls.Add(box_Units3_Ran)
        frame_Units.Controls.Add(box_Units3_Mov)
        frame_Units.Controls.Add(box_Units3_Def)
        frame_Units.Controls.Add(box_Units3_Fir)
        frame_Units.Controls.Add(box_Units3)
        frame_Units.Controls.Add(text_Units2)
        frame_Units.Controls.Add(box_Units2_Ran)
        frame_Units.Controls.Add(box_Units2_Mov)
        frame_Units.Controls.Add(box_Units2_Def)
        frame_Units.Controls.Add(box_Units2_Fir)
        frame_Units.Controls.Add(box_Units2)
        frame_Units.Controls.Add(text_Units1)
        frame_Units.Controls.Add(box_Units1_Ran)
        frame_Units.Controls.Add(box_Units1_Mov)
        frame_Units.Controls.Add(box_Units1_Def)
        frame_Units.Controls.Add(box_Units1_Fir)
        frame_Units.Controls.Add(text_Units_Ran)
        frame_Units.Controls.Add(text_Units_Mov)
        frame_Units.Controls.Add(text_Units_Def)
        frame_Units.Controls.Add(text_Units_Fir)
        frame_Units.Controls.Add(text_Units_Off)
        frame_Units.Controls.Add(box_Units1)
        frame_Units.Font = New Font("Microsoft Sans Serif", 10.2F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        frame_Units.Location = New Point(248, 40)
        frame_Units.Name = "frame_Units"
        frame_Units.Size = New Size(936, 424)
        frame_Units.TabIndex = 209
        frame_Units.TabStop = False
        frame_Units.Text = "Units"
        ' 
        ' text_Units11
        ' 
        text_Units11.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units11.ImageAlign = ContentAlignment.MiddleRight
        text_Units11.Location = New Point(8, 384)
        text_Units11.Name = "text_Units11"
        text_Units11.Size = New Size(224, 31)
        text_Units11.TabIndex = 280
        text_Units11.Text = "Bombs"
        text_Units11.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units11_Ran
        ' 
        box_Units11_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units11_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units11_Ran.Location = New Point(800, 384)
        box_Units11_Ran.Name = "box_Units11_Ran"
        box_Units11_Ran.Size = New Size(128, 31)
        box_Units11_Ran.TabIndex = 279
        box_Units11_Ran.Text = "0"
        box_Units11_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units11_Mov
        ' 
        box_Units11_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units11_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units11_Mov.Location = New Point(664, 384)
        box_Units11_Mov.Name = "box_Units11_Mov"
        box_Units11_Mov.Size = New Size(128, 31)
        box_Units11_Mov.TabIndex = 278
        box_Units11_Mov.Text = "0"
        box_Units11_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units11_Def
        ' 
        box_Units11_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units11_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units11_Def.Location = New Point(528, 384)
        box_Units11_Def.Name = "box_Units11_Def"
        box_Units11_Def.Size = New Size(128, 31)
        box_Units11_Def.TabIndex = 277
        box_Units11_Def.Text = "0"
        box_Units11_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units11_Fir
        ' 
        box_Units11_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units11_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units11_Fir.Location = New Point(392, 384)
        box_Units11_Fir.Name = "box_Units11_Fir"
        box_Units11_Fir.Size = New Size(128, 31)
        box_Units11_Fir.TabIndex = 276
        box_Units11_Fir.Text = "0"
        box_Units11_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units11
        ' 
        box_Units11.Enabled = False
        box_Units11.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units11.Location = New Point(240, 384)
        box_Units11.MaxLength = 6
        box_Units11.Name = "box_Units11"
        box_Units11.Size = New Size(136, 27)
        box_Units11.TabIndex = 275
        box_Units11.Text = "0"
        box_Units11.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units10
        ' 
        text_Units10.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units10.ImageAlign = ContentAlignment.MiddleRight
        text_Units10.Location = New Point(8, 352)
        text_Units10.Name = "text_Units10"
        text_Units10.Size = New Size(224, 31)
        text_Units10.TabIndex = 274
        text_Units10.Text = "Trans"
        text_Units10.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units10_Ran
        ' 
        box_Units10_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units10_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units10_Ran.Location = New Point(800, 352)
        box_Units10_Ran.Name = "box_Units10_Ran"
        box_Units10_Ran.Size = New Size(128, 31)
        box_Units10_Ran.TabIndex = 273
        box_Units10_Ran.Text = "0"
        box_Units10_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units10_Mov
        ' 
        box_Units10_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units10_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units10_Mov.Location = New Point(664, 352)
        box_Units10_Mov.Name = "box_Units10_Mov"
        box_Units10_Mov.Size = New Size(128, 31)
        box_Units10_Mov.TabIndex = 272
        box_Units10_Mov.Text = "0"
        box_Units10_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units10_Def
        ' 
        box_Units10_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units10_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units10_Def.Location = New Point(528, 352)
        box_Units10_Def.Name = "box_Units10_Def"
        box_Units10_Def.Size = New Size(128, 31)
        box_Units10_Def.TabIndex = 271
        box_Units10_Def.Text = "0"
        box_Units10_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units10_Fir
        ' 
        box_Units10_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units10_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units10_Fir.Location = New Point(392, 352)
        box_Units10_Fir.Name = "box_Units10_Fir"
        box_Units10_Fir.Size = New Size(128, 31)
        box_Units10_Fir.TabIndex = 270
        box_Units10_Fir.Text = "0"
        box_Units10_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units10
        ' 
        box_Units10.Enabled = False
        box_Units10.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units10.Location = New Point(240, 352)
        box_Units10.MaxLength = 6
        box_Units10.Name = "box_Units10"
        box_Units10.Size = New Size(136, 27)
        box_Units10.TabIndex = 269
        box_Units10.Text = "0"
        box_Units10.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units9
        ' 
        text_Units9.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units9.ImageAlign = ContentAlignment.MiddleRight
        text_Units9.Location = New Point(8, 320)
        text_Units9.Name = "text_Units9"
        text_Units9.Size = New Size(224, 31)
        text_Units9.TabIndex = 268
        text_Units9.Text = "Ind Combat"
        text_Units9.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units9_Ran
        ' 
        box_Units9_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units9_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units9_Ran.Location = New Point(800, 320)
        box_Units9_Ran.Name = "box_Units9_Ran"
        box_Units9_Ran.Size = New Size(128, 31)
        box_Units9_Ran.TabIndex = 267
        box_Units9_Ran.Text = "0"
        box_Units9_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units9_Mov
        ' 
        box_Units9_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units9_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units9_Mov.Location = New Point(664, 320)
        box_Units9_Mov.Name = "box_Units9_Mov"
        box_Units9_Mov.Size = New Size(128, 31)
        box_Units9_Mov.TabIndex = 266
        box_Units9_Mov.Text = "0"
        box_Units9_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units9_Def
        ' 
        box_Units9_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units9_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units9_Def.Location = New Point(528, 320)
        box_Units9_Def.Name = "box_Units9_Def"
        box_Units9_Def.Size = New Size(128, 31)
        box_Units9_Def.TabIndex = 265
        box_Units9_Def.Text = "0"
        box_Units9_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units9_Fir
        ' 
        box_Units9_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units9_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units9_Fir.Location = New Point(392, 320)
        box_Units9_Fir.Name = "box_Units9_Fir"
        box_Units9_Fir.Size = New Size(128, 31)
        box_Units9_Fir.TabIndex = 264
        box_Units9_Fir.Text = "0"
        box_Units9_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units9
        ' 
        box_Units9.Enabled = False
        box_Units9.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units9.Location = New Point(240, 320)
        box_Units9.MaxLength = 6
        box_Units9.Name = "box_Units9"
        box_Units9.Size = New Size(136, 27)
        box_Units9.TabIndex = 263
        box_Units9.Text = "0"
        box_Units9.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units8
        ' 
        text_Units8.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units8.ImageAlign = ContentAlignment.MiddleRight
        text_Units8.Location = New Point(8, 288)
        text_Units8.Name = "text_Units8"
        text_Units8.Size = New Size(224, 31)
        text_Units8.TabIndex = 262
        text_Units8.Text = "Dir Combat"
        text_Units8.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units8_Ran
        ' 
        box_Units8_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units8_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units8_Ran.Location = New Point(800, 288)
        box_Units8_Ran.Name = "box_Units8_Ran"
        box_Units8_Ran.Size = New Size(128, 31)
        box_Units8_Ran.TabIndex = 261
        box_Units8_Ran.Text = "0"
        box_Units8_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units8_Mov
        ' 
        box_Units8_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units8_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units8_Mov.Location = New Point(664, 288)
        box_Units8_Mov.Name = "box_Units8_Mov"
        box_Units8_Mov.Size = New Size(128, 31)
        box_Units8_Mov.TabIndex = 260
        box_Units8_Mov.Text = "0"
        box_Units8_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units8_Def
        ' 
        box_Units8_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units8_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units8_Def.Location = New Point(528, 288)
        box_Units8_Def.Name = "box_Units8_Def"
        box_Units8_Def.Size = New Size(128, 31)
        box_Units8_Def.TabIndex = 259
        box_Units8_Def.Text = "0"
        box_Units8_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units8_Fir
        ' 
        box_Units8_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units8_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units8_Fir.Location = New Point(392, 288)
        box_Units8_Fir.Name = "box_Units8_Fir"
        box_Units8_Fir.Size = New Size(128, 31)
        box_Units8_Fir.TabIndex = 258
        box_Units8_Fir.Text = "0"
        box_Units8_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units8
        ' 
        box_Units8.Enabled = False
        box_Units8.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units8.Location = New Point(240, 288)
        box_Units8.MaxLength = 6
        box_Units8.Name = "box_Units8"
        box_Units8.Size = New Size(136, 27)
        box_Units8.TabIndex = 257
        box_Units8.Text = "0"
        box_Units8.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units7
        ' 
        text_Units7.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units7.ImageAlign = ContentAlignment.MiddleRight
        text_Units7.Location = New Point(8, 256)
        text_Units7.Name = "text_Units7"
        text_Units7.Size = New Size(224, 31)
        text_Units7.TabIndex = 256
        text_Units7.Text = "???"
        text_Units7.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units7_Ran
        ' 
        box_Units7_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units7_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units7_Ran.Location = New Point(800, 256)
        box_Units7_Ran.Name = "box_Units7_Ran"
        box_Units7_Ran.Size = New Size(128, 31)
        box_Units7_Ran.TabIndex = 255
        box_Units7_Ran.Text = "0"
        box_Units7_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units7_Mov
        ' 
        box_Units7_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units7_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units7_Mov.Location = New Point(664, 256)
        box_Units7_Mov.Name = "box_Units7_Mov"
        box_Units7_Mov.Size = New Size(128, 31)
        box_Units7_Mov.TabIndex = 254
        box_Units7_Mov.Text = "0"
        box_Units7_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units7_Def
        ' 
        box_Units7_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units7_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units7_Def.Location = New Point(528, 256)
        box_Units7_Def.Name = "box_Units7_Def"
        box_Units7_Def.Size = New Size(128, 31)
        box_Units7_Def.TabIndex = 253
        box_Units7_Def.Text = "0"
        box_Units7_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units7_Fir
        ' 
        box_Units7_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units7_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units7_Fir.Location = New Point(392, 256)
        box_Units7_Fir.Name = "box_Units7_Fir"
        box_Units7_Fir.Size = New Size(128, 31)
        box_Units7_Fir.TabIndex = 252
        box_Units7_Fir.Text = "0"
        box_Units7_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units7
        ' 
        box_Units7.Enabled = False
        box_Units7.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units7.Location = New Point(240, 256)
        box_Units7.MaxLength = 6
        box_Units7.Name = "box_Units7"
        box_Units7.Size = New Size(136, 27)
        box_Units7.TabIndex = 251
        box_Units7.Text = "0"
        box_Units7.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units6
        ' 
        text_Units6.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units6.ImageAlign = ContentAlignment.MiddleRight
        text_Units6.Location = New Point(8, 224)
        text_Units6.Name = "text_Units6"
        text_Units6.Size = New Size(224, 31)
        text_Units6.TabIndex = 250
        text_Units6.Text = "Sea"
        text_Units6.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units6_Ran
        ' 
        box_Units6_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units6_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units6_Ran.Location = New Point(800, 224)
        box_Units6_Ran.Name = "box_Units6_Ran"
        box_Units6_Ran.Size = New Size(128, 31)
        box_Units6_Ran.TabIndex = 249
        box_Units6_Ran.Text = "0"
        box_Units6_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units6_Mov
        ' 
        box_Units6_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units6_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units6_Mov.Location = New Point(664, 224)
        box_Units6_Mov.Name = "box_Units6_Mov"
        box_Units6_Mov.Size = New Size(128, 31)
        box_Units6_Mov.TabIndex = 248
        box_Units6_Mov.Text = "0"
        box_Units6_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units6_Def
        ' 
        box_Units6_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units6_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units6_Def.Location = New Point(528, 224)
        box_Units6_Def.Name = "box_Units6_Def"
        box_Units6_Def.Size = New Size(128, 31)
        box_Units6_Def.TabIndex = 247
        box_Units6_Def.Text = "0"
        box_Units6_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units6_Fir
        ' 
        box_Units6_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units6_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units6_Fir.Location = New Point(392, 224)
        box_Units6_Fir.Name = "box_Units6_Fir"
        box_Units6_Fir.Size = New Size(128, 31)
        box_Units6_Fir.TabIndex = 246
        box_Units6_Fir.Text = "0"
        box_Units6_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units6
        ' 
        box_Units6.Enabled = False
        box_Units6.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units6.Location = New Point(240, 224)
        box_Units6.MaxLength = 6
        box_Units6.Name = "box_Units6"
        box_Units6.Size = New Size(136, 27)
        box_Units6.TabIndex = 245
        box_Units6.Text = "0"
        box_Units6.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units5
        ' 
        text_Units5.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units5.ImageAlign = ContentAlignment.MiddleRight
        text_Units5.Location = New Point(8, 192)
        text_Units5.Name = "text_Units5"
        text_Units5.Size = New Size(224, 31)
        text_Units5.TabIndex = 244
        text_Units5.Text = "Copter"
        text_Units5.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units5_Ran
        ' 
        box_Units5_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units5_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units5_Ran.Location = New Point(800, 192)
        box_Units5_Ran.Name = "box_Units5_Ran"
        box_Units5_Ran.Size = New Size(128, 31)
        box_Units5_Ran.TabIndex = 243
        box_Units5_Ran.Text = "0"
        box_Units5_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units5_Mov
        ' 
        box_Units5_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units5_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units5_Mov.Location = New Point(664, 192)
        box_Units5_Mov.Name = "box_Units5_Mov"
        box_Units5_Mov.Size = New Size(128, 31)
        box_Units5_Mov.TabIndex = 242
        box_Units5_Mov.Text = "0"
        box_Units5_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units5_Def
        ' 
        box_Units5_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units5_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units5_Def.Location = New Point(528, 192)
        box_Units5_Def.Name = "box_Units5_Def"
        box_Units5_Def.Size = New Size(128, 31)
        box_Units5_Def.TabIndex = 241
        box_Units5_Def.Text = "0"
        box_Units5_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units5_Fir
        ' 
        box_Units5_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units5_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units5_Fir.Location = New Point(392, 192)
        box_Units5_Fir.Name = "box_Units5_Fir"
        box_Units5_Fir.Size = New Size(128, 31)
        box_Units5_Fir.TabIndex = 240
        box_Units5_Fir.Text = "0"
        box_Units5_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units5
        ' 
        box_Units5.Enabled = False
        box_Units5.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units5.Location = New Point(240, 192)
        box_Units5.MaxLength = 6
        box_Units5.Name = "box_Units5"
        box_Units5.Size = New Size(136, 27)
        box_Units5.TabIndex = 239
        box_Units5.Text = "0"
        box_Units5.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units4
        ' 
        text_Units4.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units4.ImageAlign = ContentAlignment.MiddleRight
        text_Units4.Location = New Point(8, 160)
        text_Units4.Name = "text_Units4"
        text_Units4.Size = New Size(224, 31)
        text_Units4.TabIndex = 238
        text_Units4.Text = "Plane"
        text_Units4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units4_Ran
        ' 
        box_Units4_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units4_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units4_Ran.Location = New Point(800, 160)
        box_Units4_Ran.Name = "box_Units4_Ran"
        box_Units4_Ran.Size = New Size(128, 31)
        box_Units4_Ran.TabIndex = 237
        box_Units4_Ran.Text = "0"
        box_Units4_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units4_Mov
        ' 
        box_Units4_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units4_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units4_Mov.Location = New Point(664, 160)
        box_Units4_Mov.Name = "box_Units4_Mov"
        box_Units4_Mov.Size = New Size(128, 31)
        box_Units4_Mov.TabIndex = 236
        box_Units4_Mov.Text = "0"
        box_Units4_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units4_Def
        ' 
        box_Units4_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units4_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units4_Def.Location = New Point(528, 160)
        box_Units4_Def.Name = "box_Units4_Def"
        box_Units4_Def.Size = New Size(128, 31)
        box_Units4_Def.TabIndex = 235
        box_Units4_Def.Text = "0"
        box_Units4_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units4_Fir
        ' 
        box_Units4_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units4_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units4_Fir.Location = New Point(392, 160)
        box_Units4_Fir.Name = "box_Units4_Fir"
        box_Units4_Fir.Size = New Size(128, 31)
        box_Units4_Fir.TabIndex = 234
        box_Units4_Fir.Text = "0"
        box_Units4_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units4
        ' 
        box_Units4.Enabled = False
        box_Units4.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units4.Location = New Point(240, 160)
        box_Units4.MaxLength = 6
        box_Units4.Name = "box_Units4"
        box_Units4.Size = New Size(136, 27)
        box_Units4.TabIndex = 233
        box_Units4.Text = "0"
        box_Units4.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units3
        ' 
        text_Units3.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units3.ImageAlign = ContentAlignment.MiddleRight
        text_Units3.Location = New Point(8, 128)
        text_Units3.Name = "text_Units3"
        text_Units3.Size = New Size(224, 31)
        text_Units3.TabIndex = 232
        text_Units3.Text = "Ind Veh"
        text_Units3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units3_Ran
        ' 
        box_Units3_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units3_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units3_Ran.Location = New Point(800, 128)
        box_Units3_Ran.Name = "box_Units3_Ran"
        box_Units3_Ran.Size = New Size(128, 31)
        box_Units3_Ran.TabIndex = 231
        box_Units3_Ran.Text = "0"
        box_Units3_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units3_Mov
        ' 
        box_Units3_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units3_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units3_Mov.Location = New Point(664, 128)
        box_Units3_Mov.Name = "box_Units3_Mov"
        box_Units3_Mov.Size = New Size(128, 31)
        box_Units3_Mov.TabIndex = 230
        box_Units3_Mov.Text = "0"
        box_Units3_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units3_Def
        ' 
        box_Units3_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units3_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units3_Def.Location = New Point(528, 128)
        box_Units3_Def.Name = "box_Units3_Def"
        box_Units3_Def.Size = New Size(128, 31)
        box_Units3_Def.TabIndex = 229
        box_Units3_Def.Text = "0"
        box_Units3_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units3_Fir
        ' 
        box_Units3_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units3_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units3_Fir.Location = New Point(392, 128)
        box_Units3_Fir.Name = "box_Units3_Fir"
        box_Units3_Fir.Size = New Size(128, 31)
        box_Units3_Fir.TabIndex = 228
        box_Units3_Fir.Text = "0"
        box_Units3_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units3
        ' 
        box_Units3.Enabled = False
        box_Units3.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units3.Location = New Point(240, 128)
        box_Units3.MaxLength = 6
        box_Units3.Name = "box_Units3"
        box_Units3.Size = New Size(136, 27)
        box_Units3.TabIndex = 227
        box_Units3.Text = "0"
        box_Units3.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units2
        ' 
        text_Units2.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units2.ImageAlign = ContentAlignment.MiddleRight
        text_Units2.Location = New Point(8, 96)
        text_Units2.Name = "text_Units2"
        text_Units2.Size = New Size(224, 31)
        text_Units2.TabIndex = 226
        text_Units2.Text = "Dir Veh"
        text_Units2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units2_Ran
        ' 
        box_Units2_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units2_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units2_Ran.Location = New Point(800, 96)
        box_Units2_Ran.Name = "box_Units2_Ran"
        box_Units2_Ran.Size = New Size(128, 31)
        box_Units2_Ran.TabIndex = 225
        box_Units2_Ran.Text = "0"
        box_Units2_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units2_Mov
        ' 
        box_Units2_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units2_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units2_Mov.Location = New Point(664, 96)
        box_Units2_Mov.Name = "box_Units2_Mov"
        box_Units2_Mov.Size = New Size(128, 31)
        box_Units2_Mov.TabIndex = 224
        box_Units2_Mov.Text = "0"
        box_Units2_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units2_Def
        ' 
        box_Units2_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units2_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units2_Def.Location = New Point(528, 96)
        box_Units2_Def.Name = "box_Units2_Def"
        box_Units2_Def.Size = New Size(128, 31)
        box_Units2_Def.TabIndex = 223
        box_Units2_Def.Text = "0"
        box_Units2_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units2_Fir
        ' 
        box_Units2_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units2_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units2_Fir.Location = New Point(392, 96)
        box_Units2_Fir.Name = "box_Units2_Fir"
        box_Units2_Fir.Size = New Size(128, 31)
        box_Units2_Fir.TabIndex = 222
        box_Units2_Fir.Text = "0"
        box_Units2_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units2
        ' 
        box_Units2.Enabled = False
        box_Units2.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units2.Location = New Point(240, 96)
        box_Units2.MaxLength = 6
        box_Units2.Name = "box_Units2"
        box_Units2.Size = New Size(136, 27)
        box_Units2.TabIndex = 221
        box_Units2.Text = "0"
        box_Units2.TextAlign = HorizontalAlignment.Center
        ' 
        ' text_Units1
        ' 
        text_Units1.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units1.ImageAlign = ContentAlignment.MiddleRight
        text_Units1.Location = New Point(8, 64)
        text_Units1.Name = "text_Units1"
        text_Units1.Size = New Size(224, 31)
        text_Units1.TabIndex = 220
        text_Units1.Text = "Soldiers"
        text_Units1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' box_Units1_Ran
        ' 
        box_Units1_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units1_Ran.ImageAlign = ContentAlignment.MiddleRight
        box_Units1_Ran.Location = New Point(800, 64)
        box_Units1_Ran.Name = "box_Units1_Ran"
        box_Units1_Ran.Size = New Size(128, 31)
        box_Units1_Ran.TabIndex = 219
        box_Units1_Ran.Text = "0"
        box_Units1_Ran.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units1_Mov
        ' 
        box_Units1_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units1_Mov.ImageAlign = ContentAlignment.MiddleRight
        box_Units1_Mov.Location = New Point(664, 64)
        box_Units1_Mov.Name = "box_Units1_Mov"
        box_Units1_Mov.Size = New Size(128, 31)
        box_Units1_Mov.TabIndex = 218
        box_Units1_Mov.Text = "0"
        box_Units1_Mov.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units1_Def
        ' 
        box_Units1_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units1_Def.ImageAlign = ContentAlignment.MiddleRight
        box_Units1_Def.Location = New Point(528, 64)
        box_Units1_Def.Name = "box_Units1_Def"
        box_Units1_Def.Size = New Size(128, 31)
        box_Units1_Def.TabIndex = 217
        box_Units1_Def.Text = "0"
        box_Units1_Def.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' box_Units1_Fir
        ' 
        box_Units1_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units1_Fir.ImageAlign = ContentAlignment.MiddleRight
        box_Units1_Fir.Location = New Point(392, 64)
        box_Units1_Fir.Name = "box_Units1_Fir"
        box_Units1_Fir.Size = New Size(128, 31)
        box_Units1_Fir.TabIndex = 216
        box_Units1_Fir.Text = "0"
        box_Units1_Fir.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' text_Units_Ran
        ' 
        text_Units_Ran.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units_Ran.ImageAlign = ContentAlignment.MiddleRight
        text_Units_Ran.Location = New Point(800, 32)
        text_Units_Ran.Name = "text_Units_Ran"
        text_Units_Ran.Size = New Size(128, 31)
        text_Units_Ran.TabIndex = 215
        text_Units_Ran.Text = "Dis"
        text_Units_Ran.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Units_Mov
        ' 
        text_Units_Mov.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units_Mov.ImageAlign = ContentAlignment.MiddleRight
        text_Units_Mov.Location = New Point(664, 32)
        text_Units_Mov.Name = "text_Units_Mov"
        text_Units_Mov.Size = New Size(128, 31)
        text_Units_Mov.TabIndex = 214
        text_Units_Mov.Text = "Move"
        text_Units_Mov.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Units_Def
        ' 
        text_Units_Def.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units_Def.ImageAlign = ContentAlignment.MiddleRight
        text_Units_Def.Location = New Point(528, 32)
        text_Units_Def.Name = "text_Units_Def"
        text_Units_Def.Size = New Size(128, 31)
        text_Units_Def.TabIndex = 213
        text_Units_Def.Text = "Def"
        text_Units_Def.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Units_Fir
        ' 
        text_Units_Fir.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units_Fir.ImageAlign = ContentAlignment.MiddleRight
        text_Units_Fir.Location = New Point(392, 32)
        text_Units_Fir.Name = "text_Units_Fir"
        text_Units_Fir.Size = New Size(128, 31)
        text_Units_Fir.TabIndex = 212
        text_Units_Fir.Text = "Fire"
        text_Units_Fir.TextAlign = ContentAlignment.TopCenter
        ' 
        ' text_Units_Off
        ' 
        text_Units_Off.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_Units_Off.ImageAlign = ContentAlignment.MiddleRight
        text_Units_Off.Location = New Point(240, 32)
        text_Units_Off.Name = "text_Units_Off"
        text_Units_Off.Size = New Size(136, 31)
        text_Units_Off.TabIndex = 211
        text_Units_Off.Text = "Off"
        text_Units_Off.TextAlign = ContentAlignment.TopCenter
        ' 
        ' box_Units1
        ' 
        box_Units1.Enabled = False
        box_Units1.Font = New Font("Consolas", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        box_Units1.Location = New Point(240, 64)
        box_Units1.MaxLength = 6
        box_Units1.Name = "box_Units1"
        box_Units1.Size = New Size(136, 27)
        box_Units1.TabIndex = 210
        box_Units1.Text = "0"
        box_Units1.TextAlign = HorizontalAlignment.Center
        ' 
        ' frame_Pointer
        ' 
        frame_Pointer.BorderColor = Color.Black
        frame_Pointer.Controls.Add(list_When)
        frame_Pointer.Controls.Add(text_CO)
        frame_Pointer.Controls.Add(drop_CO)
        frame_Pointer.Font = New Font("Microsoft Sans Serif", 10.2F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        frame_Pointer.Location = New Point(16, 40)
        frame_Pointer.Name = "frame_Pointer"
        frame_Pointer.Size = New Size(216, 200)
        frame_Pointer.TabIndex = 142
        frame_Pointer.TabStop = False
        frame_Pointer.Text = "Loc"
        ' 
        ' list_When
        ' 
        list_When.Enabled = False
        list_When.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        list_When.FormattingEnabled = True
        list_When.ItemHeight = 25
        list_When.Items.AddRange(New Object() {"D", "P", "S"})
        list_When.Location = New Point(16, 104)
        list_When.Name = "list_When"
        list_When.Size = New Size(184, 79)
        list_When.TabIndex = 212
        ' 
        ' text_CO
        ' 
        text_CO.Font = New Font("Microsoft Sans Serif", 10.8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        text_CO.ImageAlign = ContentAlignment.MiddleRight
        text_CO.Location = New Point(16, 32)
        text_CO.Name = "text_CO"
        text_CO.Size = New Size(184, 31)
        text_CO.TabIndex = 211
        text_CO.Text = "Co"
        ' 
        ' drop_CO
        ' 
        drop_CO.DropDownStyle = ComboBoxStyle.DropDownList
        drop_CO.Enabled = False
        drop_CO.Font = New Font("Microsoft Sans Serif", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        drop_CO.FormattingEnabled = True
        drop_CO.Location = New Point(16, 64)
        drop_CO.Name = "drop_CO"
        drop_CO.Size = New Size(184, 28)
        drop_CO.TabIndex = 210
        ' 
        ' form_Main
        ' 
        AutoScaleDimensions = New SizeF(8F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1195, 588)
        Controls.Add(frame_Edit)
        Controls.Add(frame_Units)
        Controls.Add(button_Save1)
        Controls.Add(button_Load)
        Controls.Add(frame_Pointer)
        Controls.Add(Menu_Strip)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "form_Main"
        StartPosition = FormStartPosition.CenterScreen
        Text = "AWDS"
        Menu_Strip.ResumeLayout(False)
        Menu_Strip.PerformLayout()
        frame_Edit.ResumeLayout(False)
        frame_Edit.PerformLayout()
        CType(number_Ran, ComponentModel.ISupportInitialize).EndInit()
        CType(number_Mov, ComponentModel.ISupportInitialize).EndInit()
        CType(number_Def, ComponentModel.ISupportInitialize).EndInit()
        CType(number_Fir, ComponentModel.ISupportInitialize).EndInit()
        frame_Units.ResumeLayout(False)
        frame_Units.PerformLayout()
        frame_Pointer.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Over_Arm As OpenFileDialog
    Friend WithEvents Menu_Strip As MenuStrip
    Friend WithEvents menu_File As ToolStripMenuItem
    Friend WithEvents menu_Arm As ToolStripMenuItem
    Friend WithEvents menu_Region As ToolStripMenuItem
    Friend WithEvents US As ToolStripMenuItem
    Friend WithEvents EU As ToolStripMenuItem
    Friend WithEvents JP As ToolStripMenuItem
    Friend WithEvents menu_About As ToolStripMenuItem
    Friend WithEvents Pic_Unit As ImageList
    Friend WithEvents frame_Pointer As CustomGroupBox
    Friend WithEvents list_When As ListBox
    Friend WithEvents text_CO As Label
    Friend WithEvents drop_CO As ComboBox
    Friend WithEvents button_Save1 As Button
    Friend WithEvents button_Load As Button
    Friend WithEvents frame_Units As CustomGroupBox
    Friend WithEvents text_Units_Off As Label
    Friend WithEvents box_Units1_Ran As Label
    Friend WithEvents box_Units1_Mov As Label
    Friend WithEvents box_Units1_Def As Label
    Friend WithEvents box_Units1_Fir As Label
    Friend WithEvents text_Units_Ran As Label
    Friend WithEvents text_Units_Mov As Label
    Friend WithEvents text_Units_Def As Label
    Friend WithEvents text_Units_Fir As Label
    Friend WithEvents text_Units1 As Label
    Friend WithEvents text_Units11 As Label
    Friend WithEvents box_Units11_Ran As Label
    Friend WithEvents box_Units11_Mov As Label
    Friend WithEvents box_Units11_Def As Label
    Friend WithEvents box_Units11_Fir As Label
    Friend WithEvents text_Units10 As Label
    Friend WithEvents box_Units10_Ran As Label
    Friend WithEvents box_Units10_Mov As Label
    Friend WithEvents box_Units10_Def As Label
    Friend WithEvents box_Units10_Fir As Label
    Friend WithEvents text_Units9 As Label
    Friend WithEvents box_Units9_Ran As Label
    Friend WithEvents box_Units9_Mov As Label
    Friend WithEvents box_Units9_Def As Label
    Friend WithEvents box_Units9_Fir As Label
    Friend WithEvents text_Units8 As Label
    Friend WithEvents box_Units8_Ran As Label
    Friend WithEvents box_Units8_Mov As Label
    Friend WithEvents box_Units8_Def As Label
    Friend WithEvents box_Units8_Fir As Label
    Friend WithEvents text_Units7 As Label
    Friend WithEvents box_Units7_Ran As Label
    Friend WithEvents box_Units7_Mov As Label
    Friend WithEvents box_Units7_Def As Label
    Friend WithEvents box_Units7_Fir As Label
    Friend WithEvents text_Units6 As Label
    Friend WithEvents box_Units6_Ran As Label
    Friend WithEvents box_Units6_Mov As Label
    Friend WithEvents box_Units6_Def As Label
    Friend WithEvents box_Units6_Fir As Label
    Friend WithEvents text_Units5 As Label
    Friend WithEvents box_Units5_Ran As Label
    Friend WithEvents box_Units5_Mov As Label
    Friend WithEvents box_Units5_Def As Label
    Friend WithEvents box_Units5_Fir As Label
    Friend WithEvents text_Units4 As Label
    Friend WithEvents box_Units4_Ran As Label
    Friend WithEvents box_Units4_Mov As Label
    Friend WithEvents box_Units4_Def As Label
    Friend WithEvents box_Units4_Fir As Label
    Friend WithEvents text_Units3 As Label
    Friend WithEvents box_Units3_Ran As Label
    Friend WithEvents box_Units3_Mov As Label
    Friend WithEvents box_Units3_Def As Label
    Friend WithEvents box_Units3_Fir As Label
    Friend WithEvents text_Units2 As Label
    Friend WithEvents box_Units2_Ran As Label
    Friend WithEvents box_Units2_Mov As Label
    Friend WithEvents box_Units2_Def As Label
    Friend WithEvents box_Units2_Fir As Label
    Friend WithEvents frame_Edit As CustomGroupBox
    Friend WithEvents button_Save2 As Button
    Friend WithEvents number_Ran As NumericUpDown
    Friend WithEvents number_Mov As NumericUpDown
    Friend WithEvents number_Def As NumericUpDown
    Friend WithEvents number_Fir As NumericUpDown
    Friend WithEvents text_Edit_Ran As Label
    Friend WithEvents text_Edit_Mov As Label
    Friend WithEvents text_Edit_Def As Label
    Friend WithEvents text_Edit_Fir As Label
    Friend WithEvents text_Edit_Off As Label
    Friend WithEvents box_Off As TextBox
End Class
