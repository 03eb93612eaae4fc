''' <summary>
''' Opens PDF files built by FormDriver.MakePdf through the document tab, then reads the tab's
''' labels, text boxes and track bar back by control name to check how the form reports the active
''' document, the count of open documents and open errors. StartTests checks the window's state
''' right after the form is shown, before any document is opened. Each test disposes its FormDriver,
''' and with it the form, at the end of its Using block.
''' </summary>
Public Class DocumentTabTests
    <Fact>
    Sub OpenTwoSwitchAndClose()
        Using d As New FormDriver
            d.Open(FormDriver.MakePdf("First Doc", "Ann", 2))
            d.Open(FormDriver.MakePdf("Second Doc", "Bob", 3))
            Assert.Equal("Total Opened: 2", d.Text("l_totalOpened"))
            Assert.Equal("Second Doc", d.Text("t_Title"))
            Assert.Equal("Bob", d.Text("t_Author"))
            Assert.Equal("Pages Count: 3", d.Text("l_PagesCount"))
            Assert.Equal("Version: 1.7", d.Text("l_Version"))
            Assert.Equal("Current Page: 1", d.Text("l_CurrentPage"))
            Assert.Equal("Single Page", d.Text("cob_PagesLayout"))
            ' The second document was opened last and is active, and the track bar's value is its
            ' position in opening order.
            Assert.Equal(2, d.Ctl(Of TrackBar)("tb_ActiveDocs").Value)

            d.Ctl(Of TrackBar)("tb_ActiveDocs").Value = 1
            ' Setting Value alone does not raise Scroll in Windows Forms, so OnScroll is invoked
            ' directly, as a drag would; value 1 then selects the first document.
            d.Raise("tb_ActiveDocs", "OnScroll")
            Assert.Equal("First Doc", d.Text("t_Title"))
            Assert.EndsWith("First Doc.pdf", d.Text("l_FileName"))

            ' Closing the active first document leaves the second one active.
            d.Raise("b_CloseActDoc")
            Assert.Equal("Total Opened: 1", d.Text("l_totalOpened"))
            Assert.Equal("Second Doc", d.Text("t_Title"))

            d.Raise("b_CloseAllDocs")
            Assert.Equal("Total Opened: 0", d.Text("l_totalOpened"))
            Assert.Equal("ID: <None>", d.Text("l_ID"))
            Assert.Equal("", d.Text("t_Title"))
            Assert.Equal("", d.Text("cob_PagesLayout"))
        End Using
    End Sub

    <Fact>
    Sub OpenFailuresShowTheViewersErrorText()
        Using d As New FormDriver
            ' Without the viewer's UI, an open failure comes as a message window rather than a
            ' password prompt, and ClickForWindow returns its text and closes it.
            d.Ctl(Of CheckBox)("cb_OpenWithoutUI").Checked = True
            Dim locked = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "locked.pdf")
            Dim notPdf = Path.GetTempFileName()
            ' Each case pairs a file name and password with a fragment of the expected message: a
            ' missing path, an empty temporary file, and the locked file with the wrong password.
            For Each c In {({"/no/such/file.pdf", ""}, "not found"), ({notPdf, ""}, "not a PDF"), ({locked, "wrong"}, "password")}
                d.Ctl(Of TextBox)("t_OpenDocFileName").Text = c.Item1(0)
                d.Ctl(Of TextBox)("t_OpenDocPass").Text = c.Item1(1)
                Assert.Contains(c.Item2, d.ClickForWindow("b_OpenDoc"))
            Next
            ' None of the three failures adds to the count.
            Assert.Equal("Total Opened: 0", d.Text("l_totalOpened"))

            d.Open(locked, "secret")
            Assert.Equal("Locked Title", d.Text("t_Title"))
        End Using
    End Sub
End Class

Public Class StartTests
    <Fact>
    Sub WindowShowsTheViewerAndTheTabPanel()
        Using d As New FormDriver
            Assert.Equal("PDF Form Filler", d.Form.Text)
            Assert.True(d.Viewer.Visible)
            Assert.True(d.Ctl(Of TabControl)("tabControl1").Visible)
        End Using
    End Sub

    <Fact>
    Sub TabPanelGrowsWithTheWindow()
        Using d As New FormDriver
            ' The window is set to the Normal state first so that the Height change applies to the
            ' window as shown, and the panel must then grow by exactly the same 300 pixels.
            d.Form.WindowState = FormWindowState.Normal
            Dim panel = d.Ctl(Of TabControl)("tabControl1")
            Dim before = panel.Height
            d.Form.Height += 300
            Assert.Equal(before + 300, panel.Height)
        End Using
    End Sub

    <Fact>
    Sub NewWindowShowsTheViewersState()
        Using d As New FormDriver
            Assert.True(d.Ctl(Of CheckBox)("cb_Menu").Checked)
            Assert.True(d.Ctl(Of CheckBox)("cb_Search").Checked)
            ' With no document open, the document panes' check boxes are disabled and the ID label
            ' reads <None>.
            Assert.False(d.Ctl(Of CheckBox)("cb_Bookmarks").Enabled)
            Assert.False(d.Ctl(Of CheckBox)("cb_Options").Enabled)
            Assert.Equal("ID: <None>", d.Text("l_ID"))
        End Using
    End Sub
End Class
