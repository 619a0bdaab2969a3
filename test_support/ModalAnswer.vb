''' <summary>
''' Answers the modal windows that a test's click opens. Under Mono a file dialog and a message box
''' are ordinary modal forms, and a timer started before the click ticks inside their modal loop:
''' it types the file name into the dialog and presses Open, or notes the message box's title and
''' text and presses OK.
''' </summary>
Public Class ModalAnswer
    Implements IDisposable

    Private WithEvents Clock As New Timer With {.Interval = 50}
    Private ReadOnly File_Name As String

    ''' <summary>
    ''' Each message box answered, as its title, a line feed and its text.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(Optional ByVal File_Name As String = Nothing)
        Me.File_Name = File_Name
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        Dim modal As Form = Application.OpenForms.Cast(Of Form)().ToArray().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If modal Is Nothing Then Exit Sub
        Dim text As FieldInfo = modal.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text IsNot Nothing Then
            Messages.Add(modal.Text & vbLf & CStr(text.GetValue(modal)))
            Press(modal, "OK")
        Else
            modal.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = File_Name
            Press(modal, "Open")
        End If
    End Sub

    Private Shared Sub Press(modal As Form, caption As String)
        modal.Controls.OfType(Of Button)().First(Function(b) b.Text = caption).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
