''' <summary>
''' Saves the viewer's settings through the settings tab to a file or to a registry key, changes
''' them, and loads them back. RoundTrip does the save, change and load, so each test only picks the
''' storage with its source and destination. The registry is used when rb_IOFile is left clear.
''' </summary>
Public Class SettingsTabTests
    ''' <summary>Saves the settings with the Menu bar hidden and the title set, changes both, loads, and
    ''' returns the loaded title; the Menu bar's check box must be clear again.</summary>
    Private Shared Function RoundTrip(ByVal d As FormDriver) As Object
        Dim pTitle As Object = Nothing
        ' 0 hides the Menu bar; the viewer, not the check box, holds the state being saved.
        d.Viewer.SetProperty("View.Bars[""Menu""].Visible", 0, 0)
        d.Ctl(Of TextBox)("t_AppTitle").Text = "Saved Title"
        d.Raise("b_SetAppTitle")
        d.Raise("b_IOSave")
        d.Viewer.SetProperty("View.Bars[""Menu""].Visible", 1, 0)
        d.Ctl(Of TextBox)("t_AppTitle").Text = "Changed Title"
        d.Raise("b_SetAppTitle")
        Assert.True(d.Ctl(Of CheckBox)("cb_Menu").Checked)
        d.Raise("b_IOLoad")
        Assert.False(d.Ctl(Of CheckBox)("cb_Menu").Checked)
        ' The title is read back from the viewer through a ByRef Object, which is why RoundTrip
        ' returns Object.
        d.Viewer.GetProperty("AppTitle", pTitle, 0)
        Return pTitle
    End Function

    <Fact>
    Sub SaveAndLoadThroughAFile()
        Using d As New FormDriver
            d.Ctl(Of RadioButton)("rb_IOFile").Checked = True
            ' Choosing the file option enables its browse button and disables the registry source
            ' box.
            Assert.True(d.Ctl(Of Button)("b_ioBrowse1").Enabled)
            Assert.False(d.Ctl(Of TextBox)("t_ioRegSrc").Enabled)
            ' One temporary file serves as both destination and source.
            Dim fileName = Path.GetTempFileName()
            d.Ctl(Of TextBox)("t_ioFileDst").Text = fileName
            d.Ctl(Of TextBox)("t_ioFileSrc").Text = fileName
            Assert.Equal("Saved Title", RoundTrip(d))
        End Using
    End Sub

    <Fact>
    Sub SaveAndLoadThroughTheRegistry()
        Using d As New FormDriver
            ' A GUID key keeps each run apart, and the whole test tree is deleted afterwards.
            Dim keyName = "HKCU\Software\PDFformfiller.Tests\" & Guid.NewGuid().ToString()
            d.Ctl(Of TextBox)("t_ioRegDst").Text = keyName
            d.Ctl(Of TextBox)("t_ioRegSrc").Text = keyName
            Assert.Equal("Saved Title", RoundTrip(d))
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\PDFformfiller.Tests")
        End Using
    End Sub

    <Fact>
    Sub MissingSourceShowsAnError()
        Using d As New FormDriver
            d.Ctl(Of TextBox)("t_ioRegSrc").Text = "HKCU\Software\PDFformfiller.Tests\Missing"
            ' A missing key's message names the key in full, and a missing file's message names
            ' the file.
            Assert.Contains("no settings at HKCU\Software\PDFformfiller.Tests\Missing", d.ClickForWindow("b_IOLoad"))
            d.Ctl(Of RadioButton)("rb_IOFile").Checked = True
            d.Ctl(Of TextBox)("t_ioFileSrc").Text = "/no/such/settings.dat"
            Assert.Contains("settings.dat", d.ClickForWindow("b_IOLoad"))
        End Using
    End Sub
End Class
