Partial Class form_Main
    Inherits System.Windows.Forms.Form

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
