''' <summary>
''' Checks that the application title set on the general tab captions the viewer's later dialogs,
''' and that the script tab shows either a script's value or its error.
''' </summary>
Public Class GeneralAndScriptTests
    <Fact>
    Sub SetTitleCaptionsTheViewersNextDialog()
        Using d As New FormDriver
            d.Ctl(Of TextBox)("t_AppTitle").Text = "My Form Filler"
            d.Raise("b_SetAppTitle")
            ' Opened with the viewer's UI, a locked file makes the viewer ask for its password.
            d.Ctl(Of TextBox)("t_OpenDocFileName").Text = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "locked.pdf")
            ' The returned text is the caption, a bar, then the message, so this requires the
            ' caption to be exactly the new title.
            Assert.StartsWith("My Form Filler|", d.ClickForWindow("b_OpenDoc"))
        End Using
    End Sub

    <Fact>
    Sub RunShowsTheResultOrTheError()
        Using d As New FormDriver
            d.Ctl(Of TextBox)("t_Jscript").Text = "var a = 1; a + 2 * 3"
            d.Raise("b_JRun")
            ' Only the last expression's value is shown: 1 + 2 × 3 = 7.
            Assert.Equal("7", d.Text("t_Jresult"))
            d.Ctl(Of TextBox)("t_Jscript").Text = "1 +"
            d.Raise("b_JRun")
            Assert.StartsWith("JavaScript error:", d.Text("t_Jresult"))
        End Using
    End Sub
End Class
