''' <summary>
''' Loads a picture file, such as a custom Metro background, into img. The picture is copied so
''' the file is not kept open; a missing or unreadable file throws to the caller.
''' </summary>
Public Module ImagePic

    Public img As Image

    Public Sub GetImagesContent(ByVal FileName As String)
        Using Picture As Image = Image.FromFile(FileName)
            img = New Bitmap(Picture)
        End Using
    End Sub
End Module
