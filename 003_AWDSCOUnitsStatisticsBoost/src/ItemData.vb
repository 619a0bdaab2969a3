Module ItemData

    ''' <summary>
    ''' Pairs a stored id with its display text for list controls.
    ''' </summary>
    Public Class ValueDescriptionPair
        Public Value As Object
        Public Description As String
        Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
            Value = NewValue
            Description = NewDescription
        End Sub
        ''' <summary>
        ''' List controls display an item's ToString, so the dropdowns show Description while Value
        ''' keeps the id.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

End Module
