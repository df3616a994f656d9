Module ImageData
    ''' <summary>
    ''' The image encoded in the given format, as the bytes iTextSharp's Image.GetInstance takes.
    ''' </summary>
    Public Function ImageBytes(ByVal picture As System.Drawing.Image, ByVal format As System.Drawing.Imaging.ImageFormat) As Byte()
        Using stream As New MemoryStream()
            picture.Save(stream, format)
            Return stream.ToArray()
        End Using
    End Function
End Module
