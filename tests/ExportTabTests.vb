''' <summary>
''' Exports pages of PDF files made by FormDriver.MakePdf as image files through the export tab,
''' then opens each written file to check its name, pixel size and, for TIFF, page count. ExportTo
''' fills every export option and returns a new empty folder, and Sizes lists that folder, so each
''' export is checked on its own. Errors come back as the text of the message window that
''' ClickForWindow catches; Nothing from it means no window appeared and the export ran. Image types
''' and modes are chosen by list index: in these tests 0 gives BMP, 1 PNG and 14 TIFF files.
''' </summary>
Public Class ExportTabTests
    Private Shared Function ExportTo(ByVal d As FormDriver, ByVal imageType As Int32, ByVal mode As Int32, ByVal dpi As String, ByVal pages As String) As String
        ' A GUID-named folder for each call keeps files from earlier exports out of the listing
        ' that Sizes makes.
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        d.Ctl(Of ComboBox)("cob_ImageType").SelectedIndex = imageType
        d.Ctl(Of ComboBox)("cob_ExportMode").SelectedIndex = mode
        d.Ctl(Of ComboBox)("cob_Resolution").Text = dpi
        ' This selects the exact-pages choice, so a test that wants all pages must check
        ' rb_exportAll after calling this helper.
        d.Ctl(Of RadioButton)("rb_exportExactly").Checked = True
        d.Ctl(Of TextBox)("t_exportExactly").Text = pages
        d.Ctl(Of TextBox)("t_exportDestination").Text = folder
        ' <File Name> becomes the PDF's name without .pdf and <Page Number> the page the file
        ' starts at, giving for example Image_Export Me_3.png for page 3.
        d.Ctl(Of TextBox)("t_exportFileName").Text = "Image_<File Name>_<Page Number>"
        Return folder
    End Function

    ''' <summary>Each file's name and first page's size; for a TIFF, its page count too.</summary>
    Private Shared Function Sizes(ByVal folder As String) As String()
        ' Sorting by path fixes the order of the returned lines, and disposing each image inside
        ' the Using releases its file.
        Return Directory.GetFiles(folder).OrderBy(Function(f) f).Select(Function(f)
                                                                            Using img = Drawing.Image.FromFile(f)
                                                                                Return Path.GetFileName(f) & " " & img.Width & "x" & img.Height &
                                                                                    If(f.EndsWith(".tiff"), " " & img.GetFrameCount(Drawing.Imaging.FrameDimension.Page), "")
                                                                            End Using
                                                                        End Function).ToArray()
    End Function

    <Fact>
    Sub ApplyAndExportWritesAFileAPage()
        Using d As New FormDriver
            Dim fileName = FormDriver.MakePdf("Export Me", "Gus", 3)
            d.Open(fileName)
            Assert.Equal(fileName, d.Text("l_pFileNameExp"))
            Dim folder = ExportTo(d, 1, 2, "72", "1, 3")
            d.Raise("b_ApplyAndExport")
            ' Letter pages are 8.5 by 11 inches, so at 72 dpi they come out as 612 by 792 pixels,
            ' and only the chosen pages 1 and 3 are written.
            Assert.Equal({"Image_Export Me_1.png 612x792", "Image_Export Me_3.png 612x792"}, Sizes(folder))
            ' Files that would get one name are refused, not written over each other.
            d.Ctl(Of TextBox)("t_exportFileName").Text = "Image"
            Assert.Contains("several files the name ""Image""", d.ClickForWindow("b_ApplyAndExport"))
        End Using
    End Sub

    <Fact>
    Sub ModesResolutionAndOrder()
        Using d As New FormDriver
            d.Open(FormDriver.MakePdf("Export Modes", "Hal", 3))
            ' A file a range, in reverse order: the range 2-3 starts at page 3, and BMP holds one page a file.
            Dim folder = ExportTo(d, 0, 1, "150", "1, 3")
            d.Ctl(Of CheckBox)("cb_exportReverse").Checked = True
            d.Ctl(Of CheckBox)("cb_Transparent").Checked = True
            d.Raise("b_ApplyAndExport")
            ' At 150 dpi a Letter page gives 8.5 × 150 = 1275 by 11 × 150 = 1650 pixels.
            Assert.Equal({"Image_Export Modes_1.bmp 1275x1650", "Image_Export Modes_3.bmp 1275x1650"}, Sizes(folder))
            ' BMP keeps no transparent background: the page stays white.
            Using img As New Drawing.Bitmap(Path.Combine(folder, "Image_Export Modes_1.bmp"))
                Assert.Equal(Drawing.Color.White.ToArgb(), img.GetPixel(0, 0).ToArgb())
            End Using
            d.Ctl(Of TextBox)("t_exportExactly").Text = "2-3"
            ' A true range now asks for one file holding pages 2 and 3, which BMP refuses, and
            ' mode 0 is refused in the same way.
            Assert.Contains("BMP holds one page a file", d.ClickForWindow("b_ApplyAndExport"))
            d.Ctl(Of ComboBox)("cob_ExportMode").SelectedIndex = 0
            Assert.Contains("BMP holds one page a file", d.ClickForWindow("b_ApplyAndExport"))
            ' A mode typed into the box (Mono's inner text box, as a person types) counts, though the list's selection stays on the first mode.
            Dim modeBox = d.Ctl(Of ComboBox)("cob_ExportMode")
            CType(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(modeBox), TextBox).Text = "Place each page to different image file"
            ' No window means the export went through.
            Assert.Null(d.ClickForWindow("b_ApplyAndExport"))
        End Using
    End Sub

    <Fact>
    Sub TiffFilesHoldSeveralPages()
        Using d As New FormDriver
            d.Open(FormDriver.MakePdf("Export Tiff", "Jo", 3))
            Dim folder = ExportTo(d, 14, 0, "72", "")
            ' This is checked after ExportTo, which selects exact pages, and the export then
            ' succeeds with the empty page list.
            d.Ctl(Of RadioButton)("rb_exportAll").Checked = True
            Assert.Null(d.ClickForWindow("b_ApplyAndExport"))
            ' Mode 0 puts all three pages in one file, named for its first page.
            Assert.Equal({"Image_Export Tiff_1.tiff 612x792 3"}, Sizes(folder))
            folder = ExportTo(d, 14, 1, "150", "1-2, 3")
            Assert.Null(d.ClickForWindow("b_ApplyAndExport"))
            ' Mode 1 makes one file for each range: pages 1-2 go into a two-page file named for
            ' page 1, and page 3 gets a file of its own.
            Assert.Equal({"Image_Export Tiff_1.tiff 1275x1650 2", "Image_Export Tiff_3.tiff 1275x1650 1"}, Sizes(folder))
        End Using
    End Sub

    <Fact>
    Sub UnusableOptionsShowTheViewersErrorText()
        Using d As New FormDriver
            Dim folder = ExportTo(d, 1, 2, "72", "1")
            ' Before any document is open, export fails with this message.
            Assert.Contains("no such document", d.ClickForWindow("b_ApplyAndExport"))
            d.Open(FormDriver.MakePdf("Export Errors", "Ida", 1))
            For Each c In {("cob_ImageType", "PCX - PC Paintbrush File Format", "image type"), ("cob_ExportMode", "", "Export mode"),
                           ("cob_Resolution", "high", "Resolution"), ("t_exportDestination", folder & "/missing", "Destination folder"),
                           ("t_exportFileName", "", "file name is empty"), ("t_exportExactly", "2", "Pages range")}
                ' Resetting every option first means each case breaks only its own option.
                ExportTo(d, 1, 2, "72", "1")
                ' The mode list is cleared by index so that no mode is chosen; the destination
                ' case adds a subfolder that was never made under the folder created at the start,
                ' and page 2 lies past the one-page document.
                If c.Item1 = "cob_ExportMode" Then d.Ctl(Of ComboBox)(c.Item1).SelectedIndex = -1 Else d.Ctl(Of Control)(c.Item1).Text = c.Item2
                Assert.Contains(c.Item3, d.ClickForWindow("b_ApplyAndExport"))
            Next
        End Using
    End Sub
End Class
