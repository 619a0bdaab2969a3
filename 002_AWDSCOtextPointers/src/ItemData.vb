''' <summary>
''' Pairs any value with display text, so a list control shows Description through ToString while
''' the code reads Value back.
''' </summary>
Module ItemData
    Public Class ValueDescriptionPair
        Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
            Value = NewValue
            Description = NewDescription
        End Sub

        Public Value As Object
        Public Description As String

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Module
