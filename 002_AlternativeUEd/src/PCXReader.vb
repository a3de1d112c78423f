' Reads an 8-bit, single-plane, run-length-encoded PCX file into a Bitmap. The header is checked
' field by field, then the file length is compared against the smallest size such an image could
' encode to. Each scanline is expanded into a buffer of bytes_per_line bytes, and only its first
' width bytes are kept as palette indices. The 256-entry RGB palette is read from the file's tail
' and used to colour each pixel.
Imports System.IO

Friend NotInheritable Class PCXReader
    Private Sub New()
    End Sub

    Public Shared Function ReadPCX(ByVal file As String) As Bitmap
        Using reader As New BinaryReader(New FileStream(file, FileMode.Open, FileAccess.Read))

            Dim palette(255) As Color
            Dim id, encoding, colorplanes As Byte, bitsperplane As Byte, bytesperline As UInt16

            id = reader.ReadByte()
            If id <> 10 Then Throw New Exception("Bad file identifier.")

            ' The second header byte is skipped unread.
            reader.ReadByte()
            encoding = reader.ReadByte()
            If encoding <> 1 Then Throw New Exception("Only compressed files are supported.")

            bitsperplane = reader.ReadByte()
            If bitsperplane <> 8 Then Throw New Exception("Not supported format (bitsperplane <> 8).")

            Dim xmin, ymin As UInt16
            xmin = reader.ReadUInt16()
            ymin = reader.ReadUInt16()
            Dim xmax, ymax As UInt16
            xmax = reader.ReadUInt16()
            ymax = reader.ReadUInt16()

            reader.ReadUInt16() 'xdensity
            reader.ReadUInt16() 'ydensity
            ' The 16-colour header palette is skipped; the 256-colour palette at the end of the
            ' file is used instead.
            reader.ReadBytes(48) 'palette (16 colors ega), useless

            ' A reserved header byte is skipped before the plane count.
            reader.ReadByte()
            colorplanes = reader.ReadByte()
            If colorplanes <> 1 Then Throw New Exception("Not supported format (colorplanes <> 1).")

            bytesperline = reader.ReadUInt16()

            If xmax < xmin OrElse ymax < ymin Then Throw New Exception("Bad image dimensions.")

            Dim width As Integer = (xmax - xmin) + 1 '319 - 0 + 1 = 320
            Dim height As Integer = (ymax - ymin) + 1

            ' With one plane and 320 bytes per line this gives 320. It may exceed width because of
            ' padding, and those extra bytes are dropped when the line is copied out.
            Dim bytes_per_line As UShort = CUShort(colorplanes) * bytesperline
            If bytes_per_line < width Then Throw New Exception("Bad bytes per line.")

            'each run of up to 63 bytes takes 2 bytes in the file, plus the palette at the end
            Dim minEncodedLine As Long = (2L * CLng(bytes_per_line) + 62L) \ 63L
            ' For bytes_per_line 320 the minimum is (640+62)\63 = 11 bytes per line, so a 200-line
            ' image needs at least 128 + 2200 + 769 = 3097 bytes. The 769 is the marker byte plus
            ' 768 palette bytes.
            If 128L + CLng(height) * minEncodedLine + 769L > reader.BaseStream.Length Then Throw New Exception("File is truncated.")

            ' Pixel data always begins at offset 128, whatever header bytes were left unread.
            reader.BaseStream.Position = 128

            'load the pixels
            Dim planedata(width - 1, height - 1) As Byte

            For ty As Integer = 0 To height - 1
                Dim planestride(bytes_per_line - 1) As Byte
                Dim countdbytes As Integer = 0

                Do
                    Dim byt As Byte = reader.ReadByte()
                    Dim runlength As Byte
                    Dim runvalue As Byte
                    ' With the top two bits set, the low six bits are a count. For example, 0xC5
                    ' means five copies of the next byte. A count of 0 writes nothing.
                    If (byt And 192) = 192 Then
                        'It is a run length byte
                        runlength = CByte(byt And 63)
                        runvalue = reader.ReadByte()
                    Else
                        'No need to run.
                        runlength = 1
                        runvalue = byt
                    End If

                    ' A run may not spill past the end of the current scanline.
                    If countdbytes + runlength > bytes_per_line Then Throw New Exception("Bad run length.")

                    For x As Integer = 0 To runlength - 1
                        planestride(countdbytes) = runvalue
                        countdbytes += 1
                    Next
                Loop While countdbytes < bytes_per_line

                'fill the read data into the plane data.
                For x As Integer = 0 To width - 1
                    planedata(x, ty) = planestride(x)
                Next
            Next

            ' The marker byte before the palette is read but not checked.
            reader.ReadByte() 'palette-data byte

            For i As Integer = 0 To 255
                Dim R As Byte = reader.ReadByte()
                Dim G As Byte = reader.ReadByte()
                Dim B As Byte = reader.ReadByte()
                palette(i) = Color.FromArgb(R, G, B)
            Next

            Dim bmp As New Bitmap(width, height)
            For y As Integer = 0 To height - 1
                For x As Integer = 0 To width - 1
                    ' Each pixel's byte is an index into the 256-colour palette.
                    bmp.SetPixel(x, y, palette(planedata(x, y)))
                Next
            Next

            Return bmp
        End Using
    End Function
End Class
