' Stand-in for DevExpress XtraPrinting's metafile image export (vendor library not served by any registry):
' GDI+ here cannot record metafiles, so the page bitmap is written as the one picture of an EMF or WMF file.
Namespace DevExpress.XtraPrinting

    Friend Module MetafileWriter
        Private Const SrcCopy As Integer = &HCC0020

        Public Sub Write(ByVal filePath As String, ByVal page As Bitmap, ByVal enhanced As Boolean)
            ' The device-independent bitmap: a BMP file less its 14-byte file header.
            Dim dib As Byte(), bitsOffset As Integer
            Using bmp As New IO.MemoryStream()
                page.Save(bmp, Imaging.ImageFormat.Bmp)
                dib = bmp.ToArray().Skip(14).ToArray()
                bitsOffset = BitConverter.ToInt32(bmp.GetBuffer(), 10) - 14
            End Using
            Dim w As Integer = page.Width, h As Integer = page.Height
            Using file As New IO.BinaryWriter(IO.File.Create(filePath))
                If enhanced Then
                    ' EMR_HEADER (88 bytes), EMR_STRETCHDIBITS (80 bytes and the DIB), EMR_EOF (20 bytes).
                    Ints(file, {1, 88, 0, 0, w - 1, h - 1, 0, 0, w * 2540 \ 96, h * 2540 \ 96, &H464D4520, &H10000, 188 + dib.Length, 3})
                    Shorts(file, {1S, 0S})
                    Ints(file, {0, 0, 0, 794, 1123, 210, 297})
                    Ints(file, {81, 80 + dib.Length, 0, 0, w - 1, h - 1, 0, 0, 0, 0, w, h,
                                80, bitsOffset, 80 + bitsOffset, dib.Length - bitsOffset, 0, SrcCopy, w, h})
                    file.Write(dib)
                    Ints(file, {14, 20, 0, 16, 20})
                Else
                    ' Placeable header (96 units an inch), META_HEADER, window origin and extent,
                    ' META_STRETCHDIB and META_EOF; record sizes are counted in 16-bit words.
                    Dim placeable As Short() = {CShort(&HCDD7 - &H10000), CShort(&H9AC6 - &H10000), 0, 0, 0, CShort(w), CShort(h), 96, 0, 0}
                    Dim blt As Integer = (28 + dib.Length) \ 2, total As Integer = 9 + 5 + 5 + blt + 3
                    Shorts(file, placeable)
                    file.Write(placeable.Aggregate(Function(a, b) a Xor b))
                    Shorts(file, {1S, 9S, &H300S}) : file.Write(total) : file.Write(0S) : file.Write(blt) : file.Write(0S)
                    file.Write(5) : Shorts(file, {&H20BS, 0S, 0S})
                    file.Write(5) : Shorts(file, {&H20CS, CShort(h), CShort(w)})
                    file.Write(blt) : file.Write(&HF43S) : file.Write(SrcCopy)
                    Shorts(file, {0S, CShort(h), CShort(w), 0S, 0S, CShort(h), CShort(w), 0S, 0S})
                    file.Write(dib)
                    file.Write(3) : file.Write(0S)
                End If
            End Using
        End Sub

        Private Sub Ints(ByVal file As IO.BinaryWriter, ByVal values As Integer())
            For Each v As Integer In values : file.Write(v) : Next
        End Sub

        Private Sub Shorts(ByVal file As IO.BinaryWriter, ByVal values As Short())
            For Each v As Short In values : file.Write(v) : Next
        End Sub
    End Module

End Namespace
