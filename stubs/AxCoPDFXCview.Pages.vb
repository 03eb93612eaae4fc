' Part of the viewer STAND-IN (see AxCoPDFXCview.vb): the page ranges that print and export work on,
' printing through the printer stand-in (StandInPrinter.vb), export to image files of blank pages (no
' page is rendered), and the viewer's options dialogs.
Partial Public Class AxCoPDFXCview

    ''' <summary>The pages that a range names, as lists of 0-based page indexes, one list a range:
    ''' "All", "Current", or page numbers and ranges counted from 1, such as "1, 3, 5-12".
    ''' With bReverse the ranges, and the pages in each, come in reverse order.</summary>
    Private Function GetPageRanges(ByVal d As Document, ByVal range As String, ByVal bReverse As Boolean) As List(Of List(Of Int32))
        Dim nPages As Int32 = d.Props("Pages.Count")
        Dim ranges As New List(Of List(Of Int32))
        If StrComp(range, "All", CompareMethod.Text) = 0 Then
            ranges.Add(Enumerable.Range(0, nPages).ToList())
        ElseIf StrComp(range, "Current", CompareMethod.Text) = 0 Then
            ranges.Add(New List(Of Int32) From {d.Props("Pages.Current")})
        Else
            For Each part In range.Split(","c)
                Dim ends = part.Split("-"c)
                Dim first, last As Int32
                If ends.Length > 2 OrElse Not Int32.TryParse(ends(0), first) OrElse Not Int32.TryParse(ends(ends.Length - 1), last) _
                    OrElse first < 1 OrElse last < first OrElse last > nPages Then
                    Fail(E_INVALIDARG, "Pages range: """ & part.Trim() & """ (the document has " & nPages & " pages).")
                End If
                ranges.Add(Enumerable.Range(first - 1, last - first + 1).ToList())
            Next
        End If
        If bReverse Then
            ranges.Reverse()
            ranges.ForEach(Sub(r) r.Reverse())
        End If
        Return ranges
    End Function

    ''' <summary>Prints a document with the options Print.Grayscale, Print.Reverse and Print.Range on the
    ''' printer stand-in; with bShowDialog the viewer's print dialog lets them be changed first.</summary>
    Public Sub PrintDocument(ByVal docID As Int32, ByVal bShowDialog As Boolean)
        Dim d = FindDoc(docID)
        If bShowDialog AndAlso Not ShowOptionsDialog("Print", "Print.Grayscale", "Print.Reverse", "Print.Range") Then Exit Sub
        Dim pages = GetPageRanges(d, m_Props("Print.Range"), m_Props("Print.Reverse")).SelectMany(Function(r) r)
        StandInPrinter.Print(d.Props("FileName"), pages.Select(Function(p) p + 1), m_Props("Print.Grayscale"))
    End Sub

    Private Shared ReadOnly ImageFormats As New Dictionary(Of String, System.Drawing.Imaging.ImageFormat)(StringComparer.OrdinalIgnoreCase) From {
        {"BMP", System.Drawing.Imaging.ImageFormat.Bmp}, {"PNG", System.Drawing.Imaging.ImageFormat.Png}, {"GIF", System.Drawing.Imaging.ImageFormat.Gif},
        {"JPEG", System.Drawing.Imaging.ImageFormat.Jpeg}, {"TIFF", System.Drawing.Imaging.ImageFormat.Tiff}}

    ''' <summary>Exports a document's pages as images with the Export.* options: ImageType (its first
    ''' word, such as "PNG"), Mode (0: all pages to one file, 1: a file a range, 2: a file a page),
    ''' Resolution (dpi), Transparent, Range, Reverse, Folder and FileName, whose macros &lt;File Name&gt;
    ''' and &lt;Page Number&gt; (a file's first page) are filled in. With bShowDialog the viewer's export
    ''' dialog lets the options be changed first.</summary>
    Public Sub ExportDocument(ByVal docID As Int32, ByVal bShowDialog As Boolean)
        Dim d = FindDoc(docID)
        If bShowDialog AndAlso Not ShowOptionsDialog("Export", "Export.ImageType", "Export.Mode", "Export.Resolution", "Export.Transparent",
                                                     "Export.Range", "Export.Reverse", "Export.Folder", "Export.FileName") Then Exit Sub
        Dim imageType As String = CStr(m_Props("Export.ImageType")).Split(" "c)(0)
        Dim format As System.Drawing.Imaging.ImageFormat = Nothing
        Dim nMode As Int32 = -1, nDpi As Int32
        If Not ImageFormats.TryGetValue(imageType, format) Then Fail(E_NOTIMPL, "image type """ & m_Props("Export.ImageType") & """.")
        If Not Int32.TryParse(CStr(m_Props("Export.Mode")), nMode) OrElse nMode < 0 OrElse nMode > 2 Then Fail(E_INVALIDARG, "Export mode: """ & m_Props("Export.Mode") & """.")
        If Not Int32.TryParse(CStr(m_Props("Export.Resolution")), nDpi) OrElse nDpi <= 0 Then Fail(E_INVALIDARG, "Resolution: """ & m_Props("Export.Resolution") & """.")
        If Not Directory.Exists(m_Props("Export.Folder")) Then Fail(E_INVALIDARG, "Destination folder: """ & m_Props("Export.Folder") & """.")
        If m_Props("Export.FileName") = "" Then Fail(E_INVALIDARG, "The destination file name is empty.")
        Dim ranges = GetPageRanges(d, m_Props("Export.Range"), m_Props("Export.Reverse"))
        Dim allPages = ranges.SelectMany(Function(r) r).ToList()
        Dim files = If(nMode = 0, New List(Of List(Of Int32)) From {allPages}, If(nMode = 1, ranges, allPages.Select(Function(p) New List(Of Int32) From {p}).ToList()))
        Dim written As New HashSet(Of String)
        For Each pages In files
            Dim name = CStr(m_Props("Export.FileName")).Replace("<File Name>", Path.GetFileNameWithoutExtension(d.Props("FileName"))).Replace("<Page Number>", (pages(0) + 1).ToString())
            If Not written.Add(name) Then Fail(E_INVALIDARG, "The destination file name gives several files the name """ & name & """; <Page Number> tells them apart.")
            If pages.Count > 1 AndAlso Not format.Equals(System.Drawing.Imaging.ImageFormat.Tiff) Then Fail(E_NOTIMPL, imageType & " holds one page a file.")
            SaveImages(d, pages, nDpi, m_Props("Export.Transparent"), Path.Combine(m_Props("Export.Folder"), name & "." & imageType.ToLower()), format)
        Next
    End Sub

    ''' <summary>Writes blank pages of each page's size at the resolution into one file: one page with
    ''' System.Drawing, several as the pages of a multi-page TIFF with LibTiff.NET. PNG and TIFF keep
    ''' a transparent background; the other formats are written without one, and their pages stay white.</summary>
    Private Sub SaveImages(ByVal d As Document, ByVal pages As List(Of Int32), ByVal nDpi As Int32, ByVal bTransparent As Boolean, ByVal fileName As String, ByVal format As System.Drawing.Imaging.ImageFormat)
        Dim pixels = Function(p As Int32) New System.Drawing.Size(CInt(d.PageSizes(p).Width * nDpi / 72), CInt(d.PageSizes(p).Height * nDpi / 72))
        Try
            If pages.Count = 1 Then
                Using img As New System.Drawing.Bitmap(pixels(pages(0)).Width, pixels(pages(0)).Height)
                    img.SetResolution(nDpi, nDpi)
                    Using g = System.Drawing.Graphics.FromImage(img)
                        g.Clear(If(bTransparent AndAlso (format.Equals(System.Drawing.Imaging.ImageFormat.Png) OrElse format.Equals(System.Drawing.Imaging.ImageFormat.Tiff)), System.Drawing.Color.Transparent, System.Drawing.Color.White))
                    End Using
                    img.Save(fileName, format)
                End Using
            Else
                Using tif = BitMiracle.LibTiff.Classic.Tiff.Open(fileName, "w")
                    For i = 0 To pages.Count - 1
                        Dim size = pixels(pages(i))
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.IMAGEWIDTH, size.Width)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.IMAGELENGTH, size.Height)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.BITSPERSAMPLE, 8)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.SAMPLESPERPIXEL, 4)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.EXTRASAMPLES, 1, {BitMiracle.LibTiff.Classic.ExtraSample.UNASSALPHA})
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.PHOTOMETRIC, BitMiracle.LibTiff.Classic.Photometric.RGB)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.PLANARCONFIG, BitMiracle.LibTiff.Classic.PlanarConfig.CONTIG)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.XRESOLUTION, nDpi)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.YRESOLUTION, nDpi)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.RESOLUTIONUNIT, BitMiracle.LibTiff.Classic.ResUnit.INCH)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.SUBFILETYPE, BitMiracle.LibTiff.Classic.FileType.PAGE)
                        tif.SetField(BitMiracle.LibTiff.Classic.TiffTag.PAGENUMBER, i, pages.Count)
                        ' Each pixel red, green, blue, alpha: white, opaque unless transparent.
                        Dim row = Enumerable.Repeat(New Byte() {255, 255, 255, If(bTransparent, 0, 255)}, size.Width).SelectMany(Function(px) px).ToArray()
                        For y = 0 To size.Height - 1
                            tif.WriteScanline(row, y)
                        Next
                        tif.WriteDirectory()
                    Next
                End Using
            End If
        Catch ex As Exception
            Fail(E_NOTIMPL, Path.GetFileName(fileName) & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>The viewer's options dialog: a check box for each Boolean option, a text box for the
    ''' others. False when cancelled.</summary>
    Private Function ShowOptionsDialog(ByVal title As String, ByVal ParamArray names() As String) As Boolean
        Using dlg As New Form With {.Text = m_Props("AppTitle") & " - " & title, .AutoSize = True, .FormBorderStyle = FormBorderStyle.FixedDialog}
            Dim panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
            Dim edits As New List(Of Control)
            For Each optionName In names
                If TypeOf m_Props(optionName) Is Boolean Then
                    edits.Add(New CheckBox With {.Text = optionName, .Checked = m_Props(optionName), .AutoSize = True})
                Else
                    panel.Controls.Add(New Label With {.Text = optionName, .AutoSize = True})
                    edits.Add(New TextBox With {.Text = m_Props(optionName), .Width = 300})
                End If
                panel.Controls.Add(edits.Last())
            Next
            dlg.AcceptButton = New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            dlg.CancelButton = New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            panel.Controls.AddRange({dlg.AcceptButton, dlg.CancelButton})
            dlg.Controls.Add(panel)
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return False
            For i = 0 To names.Length - 1
                m_Props(names(i)) = If(TypeOf edits(i) Is CheckBox, CType(edits(i), CheckBox).Checked, CObj(edits(i).Text))
            Next
            Return True
        End Using
    End Function
End Class
