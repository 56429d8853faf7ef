''' <summary>
''' The button images, whose pictures are not in the source: blank placeholders of the buttons' icon size.
''' </summary>
Friend Module Images
    Private Function Blank() As Image
        Return New Bitmap(16, 16)
    End Function

    Public Function SkipWaitImage() As Image
        Return Blank()
    End Function

    Public Function ExitImage() As Image
        Return Blank()
    End Function

    Public Function UpdateImage() As Image
        Return Blank()
    End Function
End Module
