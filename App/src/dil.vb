Namespace dil
    ''' <summary>
    ''' The language resources DocumentEditorForm reads its save-error message from. They are not in the
    ''' source, so the text holds its own name, as the project's other missing resource text does.
    ''' </summary>
    Public Module Resources
        Public ReadOnly Property msgSaveError As String
            Get
                Return NameOf(msgSaveError)
            End Get
        End Property
    End Module
End Namespace
