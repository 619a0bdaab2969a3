Partial Public Class form_Main
    Inherits System.Windows.Forms.Form

    'Variables
    ''' <summary>
    ''' VB bounds are upper indices, so each unit-class array holds five Short values, indices 0
    ''' through 4.
    ''' </summary>
    Public unit_Soldiers(4) As Short 'Units
    Public unit_Direct_Veh(4) As Short
    Public unit_Indirect_Veh(4) As Short
    Public unit_Planes(4) As Short
    Public unit_Copters(4) As Short
    Public unit_Navy(4) As Short
    Public unit_Oozium(4) As Short
    Public unit_Direct_Com(4) As Short
    Public unit_Indirect_Com(4) As Short
    Public unit_Transport(4) As Short
    Public unit_Bomb(4) As Short
    Public unit_Edit(4) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Procedure (Form Setup)
    Private Sub form_Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' text_English.text_Form runs before the US click, so any caption strings it fills are in
        ' place when US_Click copies Region_Title_US into the title bar.
        text_English.text_Form()
        ' PerformClick runs US_Click, making US the starting region.
        Call US.PerformClick() 'Call US Click
        ' Index 0 must exist in both lists, or setting SelectedIndex throws
        ' ArgumentOutOfRangeException.
        drop_CO.SelectedIndex = 0
        list_When.SelectedIndex = 0
    End Sub

    'Procedure (Main)
    Private Sub US_Click(sender As Object, e As EventArgs) Handles US.Click
        ' The three region handlers act as a radio group: each checks its own item and unchecks
        ' the other two, so exactly one region stays checked.
        Me.Text = Region_Title_US
        US.Checked = True
        EU.Checked = False
        JP.Checked = False
    End Sub
    Private Sub EU_Click(sender As Object, e As EventArgs) Handles EU.Click
        Me.Text = Region_Title_EU
        US.Checked = False
        EU.Checked = True
        JP.Checked = False
    End Sub
    Private Sub JP_Click(sender As Object, e As EventArgs) Handles JP.Click
        Me.Text = Region_Title_JP
        US.Checked = False
        EU.Checked = False
        JP.Checked = True
    End Sub

    'Procedure (Menu)
    Private Sub menu_About_Click(sender As Object, e As EventArgs) Handles menu_About.Click
        MessageBox.Show(About_Message, About_Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
    Private Sub menu_Arm_Click(sender As Object, e As EventArgs) Handles menu_Arm.Click
        ' A file dialog returns only OK or Cancel, so any result other than Cancel goes on to
        ' enable the controls.
        If Over_Arm.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        Else
            Try
                drop_CO.Enabled = True
                list_When.Enabled = True
                button_Load.Enabled = True
            Catch ex As Exception
                FileClose(1)
                MessageBox.Show(Error_Message, Error_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
            End Try
        End If
    End Sub

End Class
