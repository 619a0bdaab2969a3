''' <summary>
''' Helpers that the three parts' tests share.
''' </summary>
Public Module Test_Helpers
    ''' <summary>
    ''' Writes Data as a file named Name in a new temporary folder and returns its path.
    ''' </summary>
    Public Function Write_File(ByVal Name As String, ByVal Data As Byte()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim file_Name As String = Path.Combine(folder, Name)
        File.WriteAllBytes(file_Name, Data)
        Return file_Name
    End Function

    ''' <summary>
    ''' Raises a control's event as a user's action does, through its protected On... method.
    ''' </summary>
    Public Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        GetType(Control).GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub
End Module
