''' <summary>
''' Reads 32-bit pointers from a chosen overlay file and shows each one in hex, both raw and minus
''' Region_Game. Opening a file enables the group list and PointerNum. Changing either of them runs
''' PointerNum_ValueChanged, which refreshes Group_Offset, reads the selected table entry and then
''' closes the file.
''' </summary>
Public Class form_Main
    Public Group_Offset As Integer
    Public Selected_Pointed As Integer
    Public Selected_Num As Int64
    Public Region_Game As Integer = 36361568
    Public File_Open As Byte = 0

    Public Loaded_Data As String
    Public Error_Title As String
    Public Error_Message As String
    Public Load_Title As String
    Public Load_Message As String
    Public Save_Title As String
    Public Save_Message As String
    Public Only_Message As String
    Public About_Title As String
    Public About_Message As String

    Private Sub form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Me.Load
        ' This has to run before SelectedIndex is set, because it fills drop_group. Setting index
        ' 0 raises SelectedIndexChanged, which returns early while File_Open is still 0.
        text_English.text_Form()
        drop_group.SelectedIndex = 0
    End Sub

    Private Sub menu_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show(About_Message, About_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub box_Offset_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim vChars As String = "0123456789ABCDEF"
        ' Accepts hex digits in either case and backspace; any other key is swallowed with a beep.
        If Not vChars.Contains(Char.ToUpper(e.KeyChar)) AndAlso e.KeyChar <> vbBack Then
            e.Handled = True
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub box_Offset_TextChanged(sender As Object, e As EventArgs)
        Dim vBox As TextBox = CType(sender, TextBox)
        Dim vChars As String = "0123456789ABCDEFabcdef"
        Dim vText As String = vBox.Text
        Dim vChar As String
        Dim vSelStart As Integer = vBox.SelectionStart
        Dim vOffset As Integer

        ' The loop walks the original text and counts each non-hex character every time it occurs,
        ' while Replace drops all copies. So "A1G" with the caret at 3 becomes "A1" with the caret
        ' at 2.
        For i As Integer = 0 To vBox.Text.Length - 1
            vChar = vBox.Text.Substring(i, 1)

            If Not vChars.Contains(vChar) Then
                vText = vText.Replace(vChar, String.Empty)
                vOffset += 1
            End If
        Next

        vBox.Text = vText
        vBox.Select(vSelStart - vOffset, 0)
    End Sub

    Private Sub menu_Overlay_Click(sender As Object, e As EventArgs) Handles menu_Overlay.Click
        Select Case Over_Overlay.ShowDialog()
            Case DialogResult.Cancel
            Case Else
                Try
                    File_Open = 1
                    drop_group.Enabled = True
                    PointerNum.Enabled = True
                    ' Stepping to 1 and then to 0 makes ValueChanged fire even if the spinner was
                    ' already at 0, so entry 0 is read from the new file.
                    PointerNum.Value = 1
                    PointerNum.Value = 0
                Catch ex As Exception
                    FileClose(1)
                    MessageBox.Show(Error_Message, Error_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End Try
        End Select
    End Sub

    Private Sub PointerNum_ValueChanged(sender As Object, e As EventArgs) Handles PointerNum.ValueChanged
        Selected_Num = PointerNum.Value

        Select_Group_Text()

        FileOpen(1, Over_Overlay.FileName, OpenMode.Binary, OpenAccess.Read)
        ' Binary positions are 1-based and each entry is 4 bytes. For group 1, entry 2, the read
        ' starts at position &H51660 + 1 + 8 = &H51669, which is zero-based byte &H51668.
        FileGet(1, Selected_Pointed, Group_Offset + 1 + (Selected_Num * 4))
        FileClose(1)

        Text_Offset.Text = Hex(Selected_Pointed)
        Overlay_Offset.Text = Hex(Selected_Pointed - Region_Game)
    End Sub

    Private Sub drop_group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drop_group.SelectedIndexChanged
        If File_Open = 0 Then
            Exit Sub
        Else
            PointerNum.Value = 1
            PointerNum.Value = 0
        End If
    End Sub

End Class
