<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class form_Main
    Inherits System.Windows.Forms.Form

    Public Region_Title_US As String
    Public Region_Title_EU As String
    Public Region_Title_JP As String

    ''' <summary>
    ''' Titles and messages come in pairs for error, load, save and about dialogs. Only_Message has
    ''' no title partner, so a box that shows it must take its caption from another field.
    ''' </summary>
    Public Error_Title As String
    Public Error_Message As String
    Public Load_Title As String
    Public Load_Message As String
    Public Save_Title As String
    Public Save_Message As String
    Public Only_Message As String
    Public About_Title As String
    Public About_Message As String

    Public Loaded1 As String
    Public Loaded2 As String
    Public Loaded3 As String
    Public Loaded4 As String

    Public Overlay_Region As Long
    Public Overlay_Size As Long
    Public Arm_Size As Long

    Public CO_Offset As Integer

    Public Offset_ARM9 As Integer

    ''' <summary>
    ''' The RAM offsets are numbered 1 to 11, the same count as the box_Units1 to box_Units11 rows.
    ''' They are separate fields rather than an array, so a loop cannot index them.
    ''' </summary>
    Public Offset_RAM_Unit1 As Integer
    Public Offset_RAM_Unit2 As Integer
    Public Offset_RAM_Unit3 As Integer
    Public Offset_RAM_Unit4 As Integer
    Public Offset_RAM_Unit5 As Integer
    Public Offset_RAM_Unit6 As Integer
    Public Offset_RAM_Unit7 As Integer
    Public Offset_RAM_Unit8 As Integer
    Public Offset_RAM_Unit9 As Integer
    Public Offset_RAM_Unit10 As Integer
    Public Offset_RAM_Unit11 As Integer

    ''' <summary>
    ''' The data offsets form a second set of eleven Integers with the same numbering as the RAM
    ''' offsets. Adding a unit row means adding a field to each set.
    ''' </summary>
    Public Offset_Data_Unit1 As Integer
    Public Offset_Data_Unit2 As Integer
    Public Offset_Data_Unit3 As Integer
    Public Offset_Data_Unit4 As Integer
    Public Offset_Data_Unit5 As Integer
    Public Offset_Data_Unit6 As Integer
    Public Offset_Data_Unit7 As Integer
    Public Offset_Data_Unit8 As Integer
    Public Offset_Data_Unit9 As Integer
    Public Offset_Data_Unit10 As Integer
    Public Offset_Data_Unit11 As Integer

    Private components As System.ComponentModel.IContainer

End Class
