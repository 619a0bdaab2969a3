Partial Class form_Main
    Inherits System.Windows.Forms.Form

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
