Imports System.IO
Imports System.Text

''' <summary>
''' Writes the reports as PDF 1.4 files: text in the standard Type1 fonts (WinAnsiEncoding, nothing
''' embedded), horizontal rules and images. Every image is stored as a JPEG (DCTDecode). Drawing
''' calls are kept per page number and written out by WritePDF. Coordinates are PDF points with the
''' origin at the bottom left of the page; the text y is the baseline.
''' </summary>
Public Class PdfWriter

    ''' <summary>
    ''' WritePDF turns these into the MediaBox in points: Letter 612 x 792, A4 595 x 842, Legal 612
    ''' x 1008.
    ''' </summary>
    Public Enum pdfPaperSize
        pdfLetter
        pdfA4
        pdfLegal
    End Enum

    ''' <summary>
    ''' Each member's ordinal is both the resource name /F0 to /F11 that ShowingText writes and the
    ''' index into FontNames, so the two lists must keep the same order.
    ''' </summary>
    Public Enum pdfStandardFonts
        Times_Roman
        Times_Bold
        Times_Italic
        Times_BoldItalic
        Helvetica
        Helvetica_Bold
        Helvetica_Oblique
        Helvetica_BoldOblique
        Courier
        Courier_Bold
        Courier_Oblique
        Courier_BoldOblique
    End Enum

    Public Enum pdfTextAlign
        pdfAlignLeft
        pdfAlignCenter
        pdfAlignRight
    End Enum

    Public CommentFile As Boolean
    Public pdfCreator As String
    Public pdfAuthor As String
    Public pdfTitle As String
    Public pdfSubject As String
    Public pdfProducer As String
    Public PaperSize As pdfPaperSize = pdfPaperSize.pdfLetter
    ''' <summary>
    ''' WritePDF writes the largest of this, 1 and the highest page number drawn on, and pages with
    ''' nothing drawn come out blank; PageCount 3 with drawing on page 5 gives five pages, the
    ''' fourth empty.
    ''' </summary>
    Public PageCount As Integer

    ''' <summary>
    ''' Image files by key: colImages.Add(key, path). DrawImg names the key.
    ''' </summary>
    Public ReadOnly colImages As New Dictionary(Of String, String)

    ''' <summary>
    ''' Holds one content stream per page number. WritePDF walks pages 1 to last and looks each one
    ''' up.
    ''' </summary>
    Private ReadOnly pages As New SortedDictionary(Of Integer, StringBuilder)
    ''' <summary>
    ''' Holds images in the order they are first drawn. Position + 1 is the /Im number, and only
    ''' these files are read and embedded, once each.
    ''' </summary>
    Private ReadOnly usedImages As New List(Of String)

    Private Shared ReadOnly FontNames() As String = {"Times-Roman", "Times-Bold", "Times-Italic", "Times-BoldItalic",
        "Helvetica", "Helvetica-Bold", "Helvetica-Oblique", "Helvetica-BoldOblique",
        "Courier", "Courier-Bold", "Courier-Oblique", "Courier-BoldOblique"}

    ''' <summary>
    ''' Creates a page's builder on first use, so pages can be drawn in any order and revisited.
    ''' </summary>
    Private Function Page(ByVal nbr As Integer) As StringBuilder
        If Not pages.ContainsKey(nbr) Then
            pages.Add(nbr, New StringBuilder)
        End If
        Return pages(nbr)
    End Function

    ''' <summary>
    ''' Writes at most three decimals in the invariant culture, so a comma-decimal locale cannot
    ''' break the operators; 1/3 becomes 0.333.
    ''' </summary>
    Private Shared Function N(ByVal v As Double) As String
        Return Math.Round(v, 3).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Scales the 0-255 channels to the 0-1 range PDF colour operators take; 128 gives 0.502.
    ''' </summary>
    Private Shared Function RGB(ByVal c As Color) As String
        Return N(c.R / 255) & " " & N(c.G / 255) & " " & N(c.B / 255)
    End Function

    Public Sub ShowingText(ByVal pageNbr As Integer, ByVal x As Single, ByVal y As Single, ByVal text As String,
                           ByVal font As pdfStandardFonts, ByVal size As Single, ByVal color As Color,
                           ByVal align As pdfTextAlign, Optional ByVal rotation As Single = 0)
        If String.IsNullOrEmpty(text) Then Exit Sub
        ' Rotation is in degrees and becomes the text matrix; 90 gives 0 1 -1 0, so the text runs
        ' upward from (x, y).
        Dim a As Double = rotation * Math.PI / 180
        Dim s As New StringBuilder
        For Each ch As Char In text
            ' Backslash and parentheses are escaped because they delimit a PDF literal string.
            ' Line breaks become spaces, so a CR LF pair shows as two spaces.
            Select Case ch
                Case "\"c, "("c, ")"c
                    s.Append("\"c).Append(ch)
                Case vbCr, vbLf
                    s.Append(" "c)
                Case Else
                    s.Append(ch)
            End Select
        Next
        ' The colour is set with rg, the fill colour that glyphs are painted with. Text only
        ' becomes bytes in WritePDF, through code page 1252.
        Page(pageNbr).Append("BT /F" & CInt(font) & " " & N(size) & " Tf " & RGB(color) & " rg " &
            N(Math.Cos(a)) & " " & N(Math.Sin(a)) & " " & N(-Math.Sin(a)) & " " & N(Math.Cos(a)) & " " &
            N(x) & " " & N(y) & " Tm (" & s.ToString & ") Tj ET" & vbLf)
    End Sub

    ''' <summary>
    ''' Draws a rule of the given length that ends at xRight.
    ''' </summary>
    Public Sub LineHorizontal(ByVal pageNbr As Integer, ByVal xRight As Single, ByVal y As Single, ByVal length As Single,
                              ByVal color As Color, Optional ByVal lineWidth As Single = 1)
        ' The rule runs from xRight - length to xRight, so xRight 170 with length 60 spans 110 to
        ' 170. Width and stroke colour are set without saving state, and each call sets both
        ' again.
        Page(pageNbr).Append(N(lineWidth) & " w " & RGB(color) & " RG " & N(xRight - length) & " " & N(y) & " m " &
            N(xRight) & " " & N(y) & " l S" & vbLf)
    End Sub

    ''' <summary>
    ''' Places the image registered under key with its lower-left corner at (x, y).
    ''' </summary>
    Public Sub DrawImg(ByVal pageNbr As Integer, ByVal key As String, ByVal x As Single, ByVal y As Single,
                       ByVal width As Single, ByVal height As Single, Optional ByVal flag As Boolean = False)
        ' Only the key is recorded here. Its path is looked up in colImages when WritePDF runs, so
        ' a key that was never registered makes the write fail.
        If Not usedImages.Contains(key) Then usedImages.Add(key)
        ' cm scales the unit-square image to width by height, which stretches it if the ratio
        ' differs from the file's.
        Page(pageNbr).Append("q " & N(width) & " 0 0 " & N(height) & " " & N(x) & " " & N(y) & " cm /Im" &
            (usedImages.IndexOf(key) + 1) & " Do Q" & vbLf)
    End Sub

    ''' <summary>
    ''' Writes the file. Any failure (folder, image file) is thrown to the caller.
    ''' </summary>
    Public Sub WritePDF(ByVal path As String)
        Dim w As Single = 612, h As Single = 792
        If PaperSize = pdfPaperSize.pdfA4 Then w = 595 : h = 842
        If PaperSize = pdfPaperSize.pdfLegal Then h = 1008

        Dim last As Integer = Math.Max(PageCount, 1)
        For Each k As Integer In pages.Keys
            last = Math.Max(last, k)
        Next

        ' Images: each registered file drawn at least once, re-encoded as a 24-bit JPEG.
        Dim jpegs As New List(Of Byte())
        Dim sizes As New List(Of Size)
        For Each key As String In usedImages
            ' Each image is drawn onto a white 24-bit bitmap before JPEG encoding, so transparent
            ' areas come out white and the data fits the DeviceRGB, 8-bit description.
            Using src As Image = Image.FromFile(colImages(key)), bmp As New Bitmap(src.Width, src.Height, Imaging.PixelFormat.Format24bppRgb)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.DrawImage(src, 0, 0, src.Width, src.Height)
                End Using
                Using ms As New MemoryStream
                    bmp.Save(ms, Imaging.ImageFormat.Jpeg)
                    jpegs.Add(ms.ToArray)
                End Using
                sizes.Add(New Size(src.Width, src.Height))
            End Using
        Next

        ' Object numbers: 1 catalog, 2 pages, 3 info, fonts, images, then page and content pairs.
        Dim fontObj As Integer = 4
        ' With 12 fonts, fonts take objects 4 to 15 and images start at 16. Page p is object
        ' pageObj + 2(p - 1), with its content next; with two images, page 1 is 18 and its content
        ' is 19.
        Dim imgObj As Integer = fontObj + FontNames.Length
        Dim pageObj As Integer = imgObj + jpegs.Count
        Dim enc As Encoding = Encoding.GetEncoding(1252)
        Dim offsets As New List(Of Long)

        Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
            Dim put = Sub(t As String)
                          Dim b() As Byte = enc.GetBytes(t)
                          fs.Write(b, 0, b.Length)
                      End Sub
            ' Numbers each object by how many have been written, so objects must go out in exactly
            ' the order assumed above. It also records each offset for the xref table.
            Dim start = Sub()
                            offsets.Add(fs.Position)
                            put(offsets.Count & " 0 obj" & vbLf)
                        End Sub
            put("%PDF-1.4" & vbLf)
            fs.Write(New Byte() {37, 226, 227, 207, 211, 10}, 0, 6)

            start() : put("<< /Type /Catalog /Pages 2 0 R >>" & vbLf & "endobj" & vbLf)
            Dim kids As New StringBuilder
            For p As Integer = 1 To last
                kids.Append((pageObj + (p - 1) * 2) & " 0 R ")
            Next
            start() : put("<< /Type /Pages /Kids [" & kids.ToString & "] /Count " & last & " >>" & vbLf & "endobj" & vbLf)
            start() : put("<< /Title " & PdfString(pdfTitle) & " /Author " & PdfString(pdfAuthor) & " /Subject " & PdfString(pdfSubject) &
                          " /Creator " & PdfString(pdfCreator) & " /Producer " & PdfString(pdfProducer) &
                          " /CreationDate (D:" & Date.Now.ToString("yyyyMMddHHmmss") & ") >>" & vbLf & "endobj" & vbLf)
            For Each f As String In FontNames
                start() : put("<< /Type /Font /Subtype /Type1 /BaseFont /" & f & " /Encoding /WinAnsiEncoding >>" & vbLf & "endobj" & vbLf)
            Next
            For i As Integer = 0 To jpegs.Count - 1
                start() : put("<< /Type /XObject /Subtype /Image /Width " & sizes(i).Width & " /Height " & sizes(i).Height &
                              " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & jpegs(i).Length & " >>" & vbLf & "stream" & vbLf)
                fs.Write(jpegs(i), 0, jpegs(i).Length)
                put(vbLf & "endstream" & vbLf & "endobj" & vbLf)
            Next

            ' One resource dictionary naming every font and image is shared by all pages.
            Dim res As New StringBuilder("<< /Font <<")
            For i As Integer = 0 To FontNames.Length - 1
                res.Append(" /F" & i & " " & (fontObj + i) & " 0 R")
            Next
            res.Append(" >> /XObject <<")
            For i As Integer = 0 To jpegs.Count - 1
                res.Append(" /Im" & (i + 1) & " " & (imgObj + i) & " 0 R")
            Next
            res.Append(" >> >>")

            For p As Integer = 1 To last
                Dim content As String = If(pages.ContainsKey(p), pages(p).ToString, "")
                ' offsets already counts this page object, so offsets.Count + 1 is the number the
                ' next start call gives its content stream.
                start() : put("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & N(w) & " " & N(h) & "] /Resources " & res.ToString &
                              " /Contents " & (offsets.Count + 1) & " 0 R >>" & vbLf & "endobj" & vbLf)
                ' /Length must be the encoded byte count, not the character count.
                Dim b() As Byte = enc.GetBytes(content)
                start() : put("<< /Length " & b.Length & " >>" & vbLf & "stream" & vbLf)
                fs.Write(b, 0, b.Length)
                put(vbLf & "endstream" & vbLf & "endobj" & vbLf)
            Next

            Dim xref As Long = fs.Position
            ' Each xref entry is exactly 20 bytes (ten-digit offset, five-digit generation, flag,
            ' space, LF), so this spacing must stay. Entry 0 is the free head, hence the count +
            ' 1.
            put("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Long In offsets
                put(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R /Info 3 0 R >>" & vbLf &
                "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        End Using
    End Sub

    ''' <summary>
    ''' Nothing is written as (), so unset info fields still produce an entry.
    ''' </summary>
    Private Shared Function PdfString(ByVal s As String) As String
        If s Is Nothing Then s = ""
        Return "(" & s.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ")"
    End Function

End Class
