Module ImageProcessing
    ''' <summary>
    ''' Copies the given region of the image at 1:1 into a new 32-bit bitmap, alpha included.
    ''' </summary>
    Function CropBitmap(ByVal image As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim bmpCrop As New Bitmap(width, height, Imaging.PixelFormat.Format32bppArgb)
        Dim graphic As Graphics = Graphics.FromImage(bmpCrop)
        graphic.CompositingMode = Drawing2D.CompositingMode.SourceCopy
        graphic.DrawImage(image, New Rectangle(0, 0, width, height), New Rectangle(x, y, width, height), GraphicsUnit.Pixel)
        graphic.Dispose()
        Return bmpCrop
    End Function

    ''' <summary>
    ''' Writes the image as a JPEG file at the given quality (1 to 100).
    ''' </summary>
    Sub SaveJpeg(ByVal path As String, ByVal image As Image, ByVal quality As Long)
        Dim jpegCodec As Imaging.ImageCodecInfo = Nothing
        For Each codec As Imaging.ImageCodecInfo In Imaging.ImageCodecInfo.GetImageEncoders()
            If codec.FormatID = Imaging.ImageFormat.Jpeg.Guid Then jpegCodec = codec
        Next
        Dim encoderParams As New Imaging.EncoderParameters(1)
        encoderParams.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, quality)
        image.Save(path, jpegCodec, encoderParams)
    End Sub
End Module
