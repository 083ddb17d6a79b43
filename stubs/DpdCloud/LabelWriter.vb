' Part of the stand-in for the DPD Cloud web service: writes the label document, a page a
' parcel, as PDF (A6, or A4 with the label in the quarter that LabelStartPosition names) or as
' ZPL text. The PDF uses the standard Helvetica font with WinAnsiEncoding, so umlauts need no
' embedded font; PdfPig's writer has no such encoding for its standard fonts.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports EvdeVik.DPDCloudService

Friend Module LabelWriter

    Public Function Write(parcels As IEnumerable(Of BookedParcel), settings As OrderSettingsType) As Byte()
        Dim pages = parcels.Select(Function(parcel) LabelLines(parcel)).ToList()
        If settings.LabelSize = LabelSizeType.ZPL_A6 Then Return Zpl(pages)
        Return Pdf(pages, settings)
    End Function

    Private Function LabelLines(parcel As BookedParcel) As String()
        Dim address = parcel.Order.ShipAddress
        Dim data = parcel.Order.ParcelData
        Return {"DPD " & data.ShipService.ToString(),
            "Paketnummer: " & parcel.ParcelNo,
            "Empfänger:",
            address.Name,
            Trim(address.Street & " " & address.HouseNo),
            address.Country & "-" & address.ZipCode & " " & address.City,
            "Gewicht: " & data.Weight.ToString("0.00", CultureInfo.InvariantCulture) & " kg",
            "Referenz: " & data.Reference1,
            "Referenz: " & data.Reference2,
            "Versanddatum: " & parcel.ShipDate.ToString("dd.MM.yyyy", CultureInfo.InvariantCulture)}
    End Function

    ' One ^XA...^XZ label a parcel, in UTF-8 (^CI28).
    Private Function Zpl(pages As List(Of String())) As Byte()
        Dim text = String.Concat(pages.Select(Function(lines) "^XA^CI28" & vbLf &
            String.Concat(lines.Select(Function(line, i) $"^FO40,{40 + i * 60}^A0N,40,40^FD{line}^FS{vbLf}")) & "^XZ" & vbLf))
        Return Encoding.UTF8.GetBytes(text)
    End Function

    Private Function Pdf(pages As List(Of String()), settings As OrderSettingsType) As Byte()
        Dim winAnsi = CodePagesEncodingProvider.Instance.GetEncoding(1252)
        ' Sizes in points: A6 is 298 x 420, A4 is 595 x 842, four A6 quarters.
        Dim a4 = settings.LabelSize = LabelSizeType.PDF_A4
        Dim position = settings.LabelStartPosition
        Dim width = If(a4, 595, 298)
        Dim height = If(a4, 842, 420)
        Dim left = If(a4 AndAlso (position = LabelStartPositionType.UpperRight OrElse position = LabelStartPositionType.LowerRight), 297, 0)
        Dim top = If(a4 AndAlso (position = LabelStartPositionType.LowerLeft OrElse position = LabelStartPositionType.LowerRight), 421, height)

        ' Objects 1 to 3 are the catalog, the page tree and the font; then a content stream and a page for each label.
        Dim objects As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
        Dim kids As New List(Of String)
        For Each lines In pages
            Dim content = String.Concat(lines.Select(Function(line, i) $"BT /F1 {If(i < 2, 13, 11)} Tf {left + 20} {top - 36 - i * 18} Td ({Escape(line)}) Tj ET{vbLf}"))
            objects.Add($"<< /Length {winAnsi.GetByteCount(content)} >>{vbLf}stream{vbLf}{content}endstream")
            objects.Add($"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {width} {height}] /Resources << /Font << /F1 3 0 R >> >> /Contents {objects.Count} 0 R >>")
            kids.Add($"{objects.Count} 0 R")
        Next
        objects(1) = $"<< /Type /Pages /Kids [{String.Join(" ", kids)}] /Count {kids.Count} >>"

        Using document As New MemoryStream
            Dim add = Sub(text As String)
                          Dim bytes = winAnsi.GetBytes(text)
                          document.Write(bytes, 0, bytes.Length)
                      End Sub
            add("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Long)
            For i = 0 To objects.Count - 1
                offsets.Add(document.Length)
                add($"{i + 1} 0 obj{vbLf}{objects(i)}{vbLf}endobj{vbLf}")
            Next
            Dim xref = document.Length
            add($"xref{vbLf}0 {objects.Count + 1}{vbLf}0000000000 65535 f {vbLf}")
            offsets.ForEach(Sub(offset) add(offset.ToString("D10", CultureInfo.InvariantCulture) & " 00000 n " & vbLf))
            add($"trailer{vbLf}<< /Size {objects.Count + 1} /Root 1 0 R >>{vbLf}startxref{vbLf}{xref}{vbLf}%%EOF{vbLf}")
            Return document.ToArray()
        End Using
    End Function

    Private Function Escape(text As String) As String
        Return If(text, "").Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
    End Function

End Module
