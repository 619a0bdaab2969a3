<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class form_Main
    Inherits System.Windows.Forms.Form

#Region " Variables "

#Region " Common / Misc "

    ''' <summary>
    ''' One title string per region: US, EU and JP. Each is Nothing until assigned.
    ''' </summary>
    Public Region_Title_US As String
    Public Region_Title_EU As String
    Public Region_Title_JP As String
    ''' <summary>
    ''' These fields are Long, a 64-bit signed integer, so values beyond the 32-bit range fit. Each
    ''' starts at zero.
    ''' </summary>
    Public Map_Header As Long
    Public Map_Region As Long
    Public Name_Pointers As Long
    Public Name_Region As Long
    Public Overlay_Region As Long
    ''' <summary>
    ''' Short is 16-bit, so these hold values from -32768 to 32767. Both start at zero.
    ''' </summary>
    Public Loop_Number As Short
    Public Map_Selected As Short
    Public EU_Region As String
    Public Error_Title As String
    ''' <summary>
    ''' Paired title and message strings. All start as Nothing.
    ''' </summary>
    Public Error_Message As String
    Public Load_Title As String
    Public Load_Message As String
    Public Save_Title As String
    Public Save_Message As String
    Public About_Title As String
    Public About_Message As String

#End Region

#Region " Input "

#Region " Unchanged at the end "

#End Region

#Region " Changed at the end "

#End Region

#End Region

#End Region

#Region " Designer "

    Private components As System.ComponentModel.IContainer

#End Region

End Class
