''' <summary>
''' Prints PDF files made by FormDriver.MakePdf through the print tab while PrinterOutput collects
''' the print jobs written to standard output. Each job is one line giving the printer, the file,
''' the pages in print order and the color mode.
''' </summary>
Public Class PrintTabTests
    <Fact>
    Sub ApplyAndPrintSendsThePagesInPrintOrder()
        Using d As New FormDriver, printer As New PrinterOutput
            Dim fileName = FormDriver.MakePdf("Five Pages", "Di", 5)
            d.Open(fileName)
            Assert.Equal(fileName, d.Text("l_pFileName"))
            Assert.Equal("Stand-in Printer", d.Text("l_PrinterName"))
            d.Ctl(Of RadioButton)("rb_printExactly").Checked = True
            d.Ctl(Of TextBox)("t_printExactly").Text = "1, 3-4"
            d.Ctl(Of CheckBox)("cb_printReverse").Checked = True
            d.Ctl(Of CheckBox)("cb_printGrayscale").Checked = True
            d.Raise("b_Print")
            ' Pages 1, 3 and 4 are chosen and then reversed to 4, 3, 1; Trim drops the line's
            ' trailing newline.
            Assert.Equal("Stand-in Printer: " & fileName & "; pages 4, 3, 1; grayscale", printer.Jobs().Trim())
        End Using
    End Sub

    <Fact>
    Sub RangeRules()
        Using d As New FormDriver, printer As New PrinterOutput
            d.Open(FormDriver.MakePdf("Range Rules", "Ed", 5))
            ' With no choice changed, this prints all five pages; the current-page choice then
            ' prints page 1, the page shown after opening.
            d.Raise("b_Print")
            d.Ctl(Of RadioButton)("rb_printCurr").Checked = True
            d.Raise("b_Print")
            ' Lines are split on either newline form and cut from "pages" on, which drops the
            ' printer and file name.
            Assert.Equal({"pages 1, 2, 3, 4, 5; color", "pages 1; color"}, printer.Jobs().Trim().Split({vbCrLf, vbLf}, StringSplitOptions.None).Select(Function(l) l.Substring(l.IndexOf("pages"))))

            d.Ctl(Of RadioButton)("rb_printExactly").Checked = True
            ' An out-of-range page, zero, a descending range, a malformed range, text and an empty
            ' list each raise a window naming the pages range.
            For Each bad In {"6", "0", "4-2", "1-2-3", "two", ""}
                d.Ctl(Of TextBox)("t_printExactly").Text = bad
                Assert.Contains("Pages range", d.ClickForWindow("b_Print"))
            Next
        End Using
    End Sub

    <Fact>
    Sub PrintDialogPrintsWhatItChooses()
        Using d As New FormDriver, printer As New PrinterOutput
            Assert.Contains("no such document", d.ClickForWindow("b_PrintDlg"))
            d.Open(FormDriver.MakePdf("Dialog Print", "Flo", 3))
            d.ClickForWindow("b_PrintDlg", Sub(f)
                                               ' The dialog's page box is set to 2-3, and setting
                                               ' DialogResult closes the modal dialog as OK would.
                                               f.Controls(0).Controls.OfType(Of TextBox).Single().Text = "2-3"
                                               f.DialogResult = DialogResult.OK
                                           End Sub)
            Assert.EndsWith("pages 2, 3; color", printer.Jobs().Trim())
        End Using
    End Sub
End Class
