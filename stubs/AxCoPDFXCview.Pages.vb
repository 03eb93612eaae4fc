' Part of the viewer STAND-IN (see AxCoPDFXCview.vb): the page ranges that print and export work on,
' printing through the printer stand-in (StandInPrinter.vb), and the viewer's options dialogs.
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
