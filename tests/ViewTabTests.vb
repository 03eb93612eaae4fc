''' <summary>
''' Checks that the view tab's check boxes follow bar and pane visibility set directly on the
''' viewer, without any click on the form.
''' </summary>
Public Class ViewTabTests
    <Fact>
    Sub CheckBoxesFollowTheViewersBarsAndPanes()
        Using d As New FormDriver
            d.Viewer.SetProperty("View.Bars[""Menu""].Visible", 0, 0)
            Assert.False(d.Ctl(Of CheckBox)("cb_Menu").Checked)
            d.Viewer.SetProperty("View.Bars[""Menu""].Visible", 1, 0)
            Assert.True(d.Ctl(Of CheckBox)("cb_Menu").Checked)

            ' Document bars and panes are read once a document is active.
            d.Viewer.SetProperty("View.Panes[""Bookmarks""].Visible", 0, 0)
            d.Open(FormDriver.MakePdf("Viewed", "Cy", 1))
            Assert.False(d.Ctl(Of CheckBox)("cb_Bookmarks").Checked)
            ' Only the Bookmarks pane was hidden, so Options stays checked.
            Assert.True(d.Ctl(Of CheckBox)("cb_Options").Checked)
        End Using
    End Sub
End Class
