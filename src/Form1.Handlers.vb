' Event handlers of the main form, which drive an embedded document viewer control and keep the
' form in step with it. The viewer's OnPropertyChanged notification is the hub. It records a
' change of active document in g_nActiveDocID and g_bActiveDocChanged, then passes the property
' name to OnPropertyChangedDocument for the Document tab and to OnPropertyChangedView for the bar
' and pane checkboxes. Both of those switch to a full refresh while that flag is set. Button
' handlers work the other way: they set viewer properties and call viewer methods through
' ViewerCall, which turns a COM failure into the viewer's own error text. The I/O tab saves and
' restores the viewer's settings as BinaryFormatter bytes in a file or a registry value.
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Private WithEvents label29 As System.Windows.Forms.Label
    Private WithEvents cob_Language As System.Windows.Forms.ComboBox
    Private WithEvents cb_DenyProgressDisplaying As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Modified As System.Windows.Forms.CheckBox
    Private WithEvents tabPage8 As System.Windows.Forms.TabPage
    Private WithEvents b_CommandTurnOnOff As System.Windows.Forms.Button
    Private WithEvents l_CommandsListC As System.Windows.Forms.Label
    Private WithEvents b_CommandsRefresh As System.Windows.Forms.Button
    ''' <summary>
    ''' Columns are ID, State, Name and a second command name, filled by tabPage8_Click; SubItems(1)
    ''' holds the "On"/"Off" text that b_CommandTurnOnOff_Click reads to decide the new state.
    ''' </summary>
    Private WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents ch_ID As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_State As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_Name As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_AdobeName As System.Windows.Forms.ColumnHeader
    Private WithEvents b_CommandExecute As System.Windows.Forms.Button
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Private WithEvents b_IOSave As System.Windows.Forms.Button
    Private WithEvents b_IOLoad As System.Windows.Forms.Button
    Private WithEvents b_ioBrowse2 As System.Windows.Forms.Button
    Private WithEvents b_ioBrowse1 As System.Windows.Forms.Button
    Private WithEvents t_ioFileDst As System.Windows.Forms.TextBox
    Private WithEvents t_ioFileSrc As System.Windows.Forms.TextBox
    Private WithEvents t_ioRegDst As System.Windows.Forms.TextBox
    Private WithEvents t_ioRegSrc As System.Windows.Forms.TextBox
    Private WithEvents label33 As System.Windows.Forms.Label
    Private WithEvents label34 As System.Windows.Forms.Label
    Private WithEvents label32 As System.Windows.Forms.Label
    Private WithEvents label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Selects where b_IOSave_Click and b_IOLoad_Click go: checked means the file boxes are used,
    ''' unchecked means the registry key boxes.
    ''' </summary>
    Private WithEvents rb_IOFile As System.Windows.Forms.RadioButton
    Private WithEvents rb_IORegistry As System.Windows.Forms.RadioButton
    Private WithEvents label30 As System.Windows.Forms.Label

    ''' <summary>
    ''' Case-insensitive equality used for every property-name test here, so "documents.active"
    ''' matches "Documents.Active".
    ''' </summary>
    Function StrCompare(ByVal str1 As String, ByVal str2 As String) As Boolean
        StrCompare = (String.Compare(str1, str2, True) = 0)
        ' If strings are equal, Compare returns 0
    End Function

    ''' <summary>
    ''' An HResult of 0 means success and shows nothing; otherwise the viewer turns the code into
    ''' text, and if that lookup itself fails a fixed message is shown instead.
    ''' </summary>
    Sub ShowErrorMessage(ByVal HResult As Int32)
        Dim errText As String = ""
        If HResult = 0 Then Exit Sub

        Try
            AxCoPDFXCview1.GetTextFromResult(HResult, errText)
            MessageBox.Show(errText)
        Catch ex As Exception
            MessageBox.Show("Error in GetTextFromResult")
        End Try
    End Sub

    Function GetVersionStr(ByVal nVersion As Int32) As String
        ' Only 10 to 25 are accepted; the high nibble is the major number and the low nibble the
        ' minor, so &H17 (23) gives 1 and 7, shown as "1.7".
        If (nVersion >= &HA) And (nVersion <= &H19) Then
            Return CStr(nVersion >> 4) + "." + CStr(nVersion And &HF)
        End If
        Return "<Unrecognized>"
    End Function

    ''' <summary>
    ''' Looks up a layout value in aPagesLayoutInfoValue and returns the display name at the same
    ''' index; an unknown value gives an empty string.
    ''' </summary>
    Function GetTextFromLayout(ByVal iLayout As String) As String
        Dim i As Int32
        For i = 0 To aPagesLayoutInfoValue.Length - 1
            If aPagesLayoutInfoValue(i) = iLayout Then
                Return (aPagesLayoutInfoName(i))
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Loops over aPagesZoomName but indexes aPagesZoomValue with the same counter, so both arrays
    ''' must stay the same length; an unknown value is returned unchanged.
    ''' </summary>
    Function GetTextFromZoom(ByVal iZoom As String) As String
        Dim i As Int32
        For i = 0 To aPagesZoomName.Length - 1
            If aPagesZoomValue(i) = iZoom Then
                Return (aPagesZoomName(i))
            End If
        Next
        Return (iZoom)
    End Function

    Sub OnPropertyChangedDocument(ByVal PName As String, ByVal pDocPropName As String, ByRef bHandled As Boolean)

        bHandled = False
        ' While ProcessOnParamChanged is False, notifications leave the Document tab untouched,
        ' and bHandled stays False.
        If Not ProcessOnParamChanged Then
            Exit Sub
        End If

        ' A full refresh happens on the "FullUpdate" name or when the active document has just
        ' changed; otherwise only the one property named by pDocPropName is refreshed.
        Dim bFullUpdated As Boolean = StrCompare(PName, "FullUpdate") Or g_bActiveDocChanged
        Dim bDocPropChanged As Boolean = (pDocPropName <> "")
        Dim pValue
        If bFullUpdated Or
            StrCompare(PName, "Documents.Count") Or
            StrCompare(PName, "Documents.Active") Then
            Dim pTotalDocs As Int32 = 0
            AxCoPDFXCview1.GetDocumentsCount(pTotalDocs)
            tb_ActiveDocs.Minimum = 1
            tb_ActiveDocs.Maximum = pTotalDocs
            l_totalOpened.Text = "Total Opened: " + pTotalDocs.ToString
            ' With one or no documents the trackbar's value is left as it is.
            If pTotalDocs > 1 Then
                Dim pIndex As Int32 = 0
                ' Try/Finally with no Catch: the trackbar value is written even if the index
                ' lookup throws, and the exception then still leaves this method.
                Try
                    AxCoPDFXCview1.GetDocumentIndex(g_nActiveDocID, pIndex)
                Finally
                    tb_ActiveDocs.Value = pIndex + 1
                End Try
            End If
        End If

        Dim nDocumentID As Int32 = g_nActiveDocID
        Dim bDocumentExist As Boolean = (nDocumentID > 0)

        nud_GoToPage.Enabled = bDocumentExist
        cob_PagesLayout.Enabled = bDocumentExist
        cob_PagesZoom.Enabled = bDocumentExist
        cb_Bookmarks.Enabled = bDocumentExist
        cb_Thumbnails.Enabled = bDocumentExist
        cb_Layers.Enabled = bDocumentExist
        cb_Fields.Enabled = bDocumentExist
        cb_Fields.Enabled = bDocumentExist
        cb_Comments.Enabled = bDocumentExist
        cb_Options.Enabled = bDocumentExist
        cb_PagesNavigation.Enabled = bDocumentExist
        cb_PagesLayout.Enabled = bDocumentExist
        cb_Launch.Enabled = bDocumentExist

        ' With no document, every field goes back to its placeholder, and nothing is read from the
        ' viewer.
        If Not bDocumentExist Then
            l_ID.Text = "ID: <None>"
            l_FileName.Text = "File Name: <None>"
            l_Version.Text = "Version: <Unknown>"
            l_PagesCount.Text = "Pages Count: <None>"
            l_CurrentPage.Text = "Current Page: <Unknown>"
            cb_Modified.Enabled = False
            cb_Modified.Checked = False
            nud_GoToPage.Value = 1
            cob_PagesLayout.Text = ""
            cob_PagesZoom.Text = ""

            t_Title.Text = ""
            t_Author.Text = ""
            t_Subject.Text = ""
            t_Keywords.Text = ""
            t_Producer.Text = ""
            t_Creator.Text = ""
            Exit Sub
        End If

        cb_Modified.Enabled = True

        If bHandled Then Exit Sub

        ' A notification that names no document property and is not a full update leaves the
        ' fields as they are.
        If (Not bDocPropChanged) And (Not bFullUpdated) Then
            Exit Sub
        End If

        ' Each block from here on has the same shape: in full mode it falls through to the next
        ' property, otherwise it returns after the one property that matched.
        If bFullUpdated Or StrCompare(pDocPropName, "ID") Then
            l_ID.Text = "ID: " + nDocumentID.ToString
            If Not bFullUpdated Then Exit Sub
        End If

        ' Reset so that a failed read leaves an empty string rather than a value from an earlier
        ' block.
        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "FileName") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "FileName", pValue, 0)
            Finally
                l_FileName.Text = "File Name: " + pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        If bFullUpdated Or StrCompare(pDocPropName, "Modified") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Modified", pValue, 0)
            Finally
                ' Any nonzero value counts as modified.
                If (pValue <> 0) Then
                    cb_Modified.Checked = True
                Else
                    cb_Modified.Checked = False
                End If
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        If bFullUpdated Or StrCompare(pDocPropName, "Title") Then
            pValue = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Title", pValue, 0)
            Finally
                t_Title.Text = pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        If bFullUpdated Or StrCompare(pDocPropName, "Author") Then
            pValue = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Author", pValue, 0)
            Finally
                t_Author.Text = pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Subject") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Subject", pValue, 0)
            Finally
                t_Subject.Text = pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Keywords") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Keywords", pValue, 0)
            Finally
                t_Keywords.Text = pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Producer") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Producer", pValue, 0)
            Finally
                t_Producer.Text = pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Creator") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Creator", pValue, 0)
            Finally
                t_Creator.Text = pValue.ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Version") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Version", pValue, 0)
            Finally
                ' The raw version number goes through GetVersionStr, so &H14 becomes "1.4" and
                ' anything outside 10 to 25 shows "<Unrecognized>".
                l_Version.Text = "Version: " + GetVersionStr(CType(pValue, Int32))
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Pages.Count") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Pages.Count", pValue, 0)
            Finally
                l_PagesCount.Text = "Pages Count: " + pValue.ToString()
                ' The page count also caps the Go To Page box, so it cannot go beyond the last
                ' page.
                nud_GoToPage.Maximum = Int32.Parse(CStr(pValue))
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Pages.Current") Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Pages.Current", pValue, 0)
            Finally
                ' Pages.Current is zero-based and is shown one-based: 0 displays "Current Page:
                ' 1".
                l_CurrentPage.Text = "Current Page: " + (Int32.Parse(CType(pValue, String)) + 1).ToString
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Pages.Layout") Then
            ' The combo is cleared first, so a failed read does not leave the previous document's
            ' layout showing.
            cob_PagesLayout.Text = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Pages.Layout", pValue, 4)
            Finally
                ' The raw layout value, for example "TwoColumnLeft", is shown as its display name,
                ' "Two Columns, Odd Pages Left".
                cob_PagesLayout.Text = GetTextFromLayout(CStr(pValue))
            End Try
            If Not bFullUpdated Then Exit Sub
        End If

        pValue = ""
        If bFullUpdated Or StrCompare(pDocPropName, "Pages.Zoom") Then
            cob_PagesZoom.Text = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocumentID, "Pages.Zoom", pValue, 4)
            Finally
                ' Unlike layout, the zoom value is shown exactly as the viewer returns it.
                cob_PagesZoom.Text = pValue.ToString
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Searches depth-first through Controls and their children and returns the first control whose
    ''' Name equals name, or Nothing; containerObj is late-bound, so any object with a Controls
    ''' collection works.
    ''' </summary>
    Function getControlFromName(ByRef containerObj As Object, ByVal name As String) As System.Windows.Forms.Control
        Dim c As System.Windows.Forms.Control
        ' Any exception during the walk ends the search, and Nothing is returned.
        Try
            For Each c In containerObj.Controls
                If c.Name = name Then Return c
                If c.HasChildren Then
                    Dim foundControl As System.Windows.Forms.Control
                    foundControl = getControlFromName(c, name)
                    If Not IsNothing(foundControl) Then
                        Return foundControl
                    End If
                End If
            Next
        Catch e As Exception
        End Try
        Return Nothing
    End Function

    Private Sub OnPropertyChangedView(ByVal pName As String)
        Dim bDocumentExist As Boolean = (g_nActiveDocID > 0)
        Dim cb_chkItem As CheckBox
        Dim pObjType As Int32 = -1, pObjIndex As Int32 = -1
        Dim pObjName As String = ""
        ' A change of active document turns any notification into a full refresh of every bar and
        ' pane checkbox.
        If g_bActiveDocChanged Then
            pName = "FullUpdate"
        End If
        If Not StrCompare(pName, "FullUpdate") Then
            Try
                ' Maps the property name to a view object; a name the viewer does not recognize
                ' throws, and the method leaves without changing anything.
                AxCoPDFXCview1.GetViewObjectFromName(pName, pObjType, pObjIndex, pObjName)
            Catch e As Exception
                Exit Sub
            End Try
            Dim pPropValue
            pPropValue = ""
            Dim bChecked As Boolean
            Try
                AxCoPDFXCview1.GetProperty(pName, pPropValue, 0)
            Finally
                ' Only a value of exactly 1 counts as visible.
                If pPropValue = 1 Then
                    bChecked = True
                Else
                    bChecked = False
                End If
            End Try
            ' The checkbox must be named "cb_" plus the view object's name and must sit somewhere
            ' inside tabPage3; if none is found, nothing is updated.
            cb_chkItem = CType(getControlFromName(tabPage3, "cb_" + pObjName), CheckBox)
            If Not IsNothing(cb_chkItem) Then
                cb_chkItem.Checked = bChecked
            End If
        Else
            ' fullUpdate
            Dim j As Int32
            ' aBarName and aBarType are parallel arrays; every name needs a matching "cb_"
            ' checkbox on tabPage3.
            For j = 0 To aBarName.Length - 1
                Dim bDocPrefix As Boolean = ((aBarType(j) And OVT_Main) <> 0)
                ' Entries flagged OVT_Main belong to the viewer itself and are refreshed even with
                ' no document; the others need an active document.
                If (bDocPrefix Or bDocumentExist) Then
                    cb_chkItem = CType(getControlFromName(tabPage3, "cb_" + aBarName(j)), CheckBox)
                    Dim pPropValue = Nothing
                    Try
                        Dim strName As String = ""
                        ' Entries without OVT_Main are per-document, so the path is prefixed with
                        ' the active document's ID, for example Documents[#5].
                        If Not bDocPrefix Then
                            strName = "Documents[#" & g_nActiveDocID & "]."
                        End If
                        ' OVT_Pane chooses Panes over Bars: "Bookmarks" with document 5 gives
                        ' Documents[#5].View.Panes["Bookmarks"].Visible, and "Search" (Main and
                        ' Pane) gives View.Panes["Search"].Visible.
                        If ((aBarType(j) And OVT_Pane) <> 0) Then
                            strName += ("View.Panes[" + ControlChars.Quote + aBarName(j) + ControlChars.Quote + "].Visible")
                        Else
                            strName += ("View.Bars[" + ControlChars.Quote + aBarName(j) + ControlChars.Quote + "].Visible")
                        End If
                        AxCoPDFXCview1.GetProperty(strName, pPropValue, 0)
                    Finally
                        ' Int on the late-bound value; 1 checks the box, and any other value
                        ' clears it.
                        If Int(pPropValue) = 1 Then
                            cb_chkItem.Checked = True
                        Else
                            cb_chkItem.Checked = False
                        End If
                    End Try
                End If
            Next
        End If
    End Sub

    ''' <summary>While False, the viewer's notifications leave the Document tab as it is.</summary>
    Dim ProcessOnParamChanged As Boolean = True
    ''' <summary>True while a change of the viewer's active document is handled.</summary>
    Dim g_bActiveDocChanged As Boolean = False
    ''' <summary>The viewer's active document; 0 while there is none.</summary>
    Dim g_nActiveDocID As Int32 = 0

    ' Flags of aBarType: OVT_Main for the viewer's own bars and panes, OVT_Pane for a pane.
    Const OVT_Main As Int32 = 1
    Const OVT_Pane As Int32 = 2
    ''' <summary>
    ''' Names of the viewer's bars and panes; the index of each one matches its flags in aBarType.
    ''' </summary>
    Dim aBarName() As String = {"Menu", "Tab", "Status", "File", "Standard", "RotateView", "Zoom", "Find", "CommentAndMarkup", "Promoting", "Properties", "Search",
                                "Options", "PagesNavigation", "PagesLayout", "Launch",
                                "Bookmarks", "Thumbnails", "Layers", "Fields", "Comments"}
    ''' <summary>
    ''' Flags per aBarName entry: 12 entries with OVT_Main, the last of them also OVT_Pane, then 4
    ''' with no flag, then 5 per-document panes.
    ''' </summary>
    Dim aBarType() As Int32 = {OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main, OVT_Main Or OVT_Pane,
                               0, 0, 0, 0,
                               OVT_Pane, OVT_Pane, OVT_Pane, OVT_Pane, OVT_Pane}

    ' Page layouts as a PDF's /PageLayout names them, and the names shown for them.
    Dim aPagesLayoutInfoValue() As String = {"SinglePage", "OneColumn", "TwoColumnLeft", "TwoColumnRight", "TwoPageLeft", "TwoPageRight"}
    ''' <summary>
    ''' Display names at the same index as aPagesLayoutInfoValue, read by GetTextFromLayout.
    ''' </summary>
    Dim aPagesLayoutInfoName() As String = {"Single Page", "One Column", "Two Columns, Odd Pages Left", "Two Columns, Odd Pages Right", "Two Pages, Odd Pages Left", "Two Pages, Odd Pages Right"}
    Dim aPagesZoomName() As String = {"25%", "50%", "75%", "Actual Size", "125%", "150%", "200%", "400%"}
    ''' <summary>
    ''' Zoom percentages as the viewer reports them, at the same index as aPagesZoomName.
    ''' </summary>
    Dim aPagesZoomValue() As String = {"25", "50", "75", "100", "125", "150", "200", "400"}

    ''' <summary>Calls the viewer; a failure shows the viewer's error text.</summary>
    Sub ViewerCall(ByVal viewerAction As Action)
        Try
            ' Only COMException is caught; any other exception still reaches the caller.
            viewerAction()
        Catch ex As COMException
            ShowErrorMessage(ex.ErrorCode)
        End Try
    End Sub

    ''' <summary>Hands each of the viewer's notifications on to the Document and View tabs.</summary>
    Private Sub AxCoPDFXCview1_OnPropertyChanged(ByVal sender As Object, ByVal e As AxPDFXCviewAxLib.PropertyChangeEventArgs) Handles AxCoPDFXCview1.OnPropertyChanged
        ' The new active ID is read before the handlers run, so both of them see the flag and do a
        ' full refresh.
        If StrCompare(e.Name, "Documents.Active") Then
            Dim pValue = 0
            AxCoPDFXCview1.GetProperty("Documents.Active", pValue, 0)
            g_nActiveDocID = pValue
            g_bActiveDocChanged = True
        End If
        Try
            ' Document tab first, then the View checkboxes; each one checks g_bActiveDocChanged
            ' for itself.
            OnPropertyChangedDocument(e.Name, e.DocPropName, False)
            OnPropertyChangedView(e.Name)
            If g_bActiveDocChanged Then ShowActiveDocument()
        Finally
            ' Cleared in Finally so the flag cannot stay set if a handler throws, which would
            ' force full refreshes on later notifications.
            g_bActiveDocChanged = False
        End Try
    End Sub

    Private Sub b_Browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_Browse.Click
        If openFileDialog1.ShowDialog() = DialogResult.OK Then t_OpenDocFileName.Text = openFileDialog1.FileName
    End Sub

    Private Sub b_OpenDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_OpenDoc.Click
        ' OpenFlag_NoUI is passed only while "Open without UI" is checked; otherwise the flags are
        ' 0.
        Dim nFlags As Int32 = If(cb_OpenWithoutUI.Checked, AxPDFXCviewAxLib.AxCoPDFXCview.OpenFlag_NoUI, 0)
        ViewerCall(Sub() AxCoPDFXCview1.OpenDocument(t_OpenDocFileName.Text, t_OpenDocPass.Text, 0, nFlags))
    End Sub

    Private Sub b_OpenDialog_Click(ByVal sender As Object, ByVal e As EventArgs)
        ViewerCall(AddressOf AxCoPDFXCview1.ShowOpenDialog)
    End Sub

    Private Sub b_CloseActDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_CloseActDoc.Click
        ' Uses the ID kept by the notification handler, which is 0 while no document is active.
        ViewerCall(Sub() AxCoPDFXCview1.CloseDocument(g_nActiveDocID))
    End Sub

    Private Sub b_CloseAllDocs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_CloseAllDocs.Click
        ViewerCall(AddressOf AxCoPDFXCview1.CloseAllDocuments)
    End Sub

    Private Sub tb_ActiveDocs_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tb_ActiveDocs.Scroll
        Dim nDocID As Int32
        ViewerCall(Sub()
                       ' The trackbar runs from 1 to the document count and the viewer's indexes
                       ' start at 0: position 3 asks for the ID at index 2, and that document is
                       ' made active.
                       AxCoPDFXCview1.GetDocumentID(tb_ActiveDocs.Value - 1, nDocID)
                       AxCoPDFXCview1.SetProperty("Documents.Active", nDocID, 0)
                   End Sub)
    End Sub

    Private Sub button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_SetAppTitle.Click
        ViewerCall(Sub() AxCoPDFXCview1.SetProperty("AppTitle", t_AppTitle.Text, 0))
    End Sub

    Private Sub b_JRun_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_JRun.Click
        Dim pResult As String = ""
        Try
            AxCoPDFXCview1.RunJavaScript(t_Jscript.Text, pResult)
        Catch ex As COMException
            ' On failure the viewer's error text goes into the result box instead of a message
            ' box.
            AxCoPDFXCview1.GetTextFromResult(ex.ErrorCode, pResult)
        End Try
        t_Jresult.Text = pResult
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ShowActiveDocument()
    End Sub

    ''' <summary>Shows the active document's file name and the current printer on the Print and Export tabs.</summary>
    Sub ShowActiveDocument()
        ' "<None>" stays when no document is active; the printer name is read either way.
        Dim pFileName = "<None>", pPrinter = ""
        If g_nActiveDocID > 0 Then AxCoPDFXCview1.GetDocumentProperty(g_nActiveDocID, "FileName", pFileName, 0)
        AxCoPDFXCview1.GetProperty("Print.Printer", pPrinter, 0)
        ' The same file name is shown on both the Print and Export tabs.
        l_pFileName.Text = pFileName
        l_pFileNameExp.Text = pFileName
        l_PrinterName.Text = pPrinter
    End Sub

    Private Sub b_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_Print.Click
        ViewerCall(Sub()
                       AxCoPDFXCview1.SetProperty("Print.Grayscale", cb_printGrayscale.Checked, 0)
                       AxCoPDFXCview1.SetProperty("Print.Reverse", cb_printReverse.Checked, 0)
                       ' The range is the typed pages when "Exactly" is chosen, otherwise
                       ' "Current" or "All"; all settings are applied before printing, and False
                       ' here, where b_PrintDlg_Click passes True.
                       AxCoPDFXCview1.SetProperty("Print.Range", If(rb_printExactly.Checked, t_printExactly.Text, If(rb_printCurr.Checked, "Current", "All")), 0)
                       AxCoPDFXCview1.PrintDocument(g_nActiveDocID, False)
                   End Sub)
    End Sub

    Private Sub b_PrintDlg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_PrintDlg.Click
        ViewerCall(Sub() AxCoPDFXCview1.PrintDocument(g_nActiveDocID, True))
    End Sub

    Private Sub b_exportBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_exportBrowse.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then t_exportDestination.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub b_ApplyAndExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_ApplyAndExport.Click
        ViewerCall(Sub()
                       AxCoPDFXCview1.SetProperty("Export.ImageType", cob_ImageType.Text, 0)
                       ' The mode is sent as the position of the combo's text in its item list,
                       ' which is -1 for text that is not one of the items.
                       AxCoPDFXCview1.SetProperty("Export.Mode", cob_ExportMode.Items.IndexOf(cob_ExportMode.Text), 0)
                       AxCoPDFXCview1.SetProperty("Export.Resolution", cob_Resolution.Text, 0)
                       AxCoPDFXCview1.SetProperty("Export.Transparent", cb_Transparent.Checked, 0)
                       ' Same range rule as printing: the typed pages, "Current" or "All".
                       AxCoPDFXCview1.SetProperty("Export.Range", If(rb_exportExactly.Checked, t_exportExactly.Text, If(rb_exportCurr.Checked, "Current", "All")), 0)
                       AxCoPDFXCview1.SetProperty("Export.Reverse", cb_exportReverse.Checked, 0)
                       AxCoPDFXCview1.SetProperty("Export.Folder", t_exportDestination.Text, 0)
                       AxCoPDFXCview1.SetProperty("Export.FileName", t_exportFileName.Text, 0)
                       ' Every Export property above is set before this call, which uses them for
                       ' the active document.
                       AxCoPDFXCview1.ExportDocument(g_nActiveDocID, False)
                   End Sub)
    End Sub

    Private Sub btn_ShowExportDialog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ShowExportDialog.Click
        ViewerCall(Sub() AxCoPDFXCview1.ExportDocument(g_nActiveDocID, True))
    End Sub

    ''' <summary>Lists the viewer's commands, from Refresh List or a click on the Commands tab.</summary>
    Private Sub tabPage8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tabPage8.Click, b_CommandsRefresh.Click
        ' The list is rebuilt from scratch each time, both from the tab click and from Refresh
        ' List.
        Dim nCount As Int32, nID As Int32, nState As Int32, pName As String = "", pAdobeName As String = ""
        listView1.Items.Clear()
        AxCoPDFXCview1.GetCommandsCount(nCount)
        For i = 0 To nCount - 1
            AxCoPDFXCview1.GetCommandInfo(i, nID, nState, pName, pAdobeName)
            ' A nonzero state is shown as "On", which b_CommandTurnOnOff_Click later reads back.
            listView1.Items.Add(New ListViewItem({nID.ToString(), If(nState <> 0, "On", "Off"), pName, pAdobeName}))
        Next
        l_CommandsListC.Text = "Commands: " & nCount
    End Sub

    Private Sub listView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listView1.SelectedIndexChanged
        ' Both command buttons read SelectedItems(0), so they stay enabled only while an item is
        ' selected.
        b_CommandExecute.Enabled = (listView1.SelectedItems.Count > 0)
        b_CommandTurnOnOff.Enabled = (listView1.SelectedItems.Count > 0)
    End Sub

    Private Sub b_CommandExecute_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_CommandExecute.Click
        ' The first column holds the command ID as text, and it is converted back to a number
        ' here.
        ViewerCall(Sub() AxCoPDFXCview1.ExecuteCommand(CInt(listView1.SelectedItems(0).Text)))
    End Sub

    Private Sub b_CommandTurnOnOff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_CommandTurnOnOff.Click
        Dim item As ListViewItem = listView1.SelectedItems(0)
        ' The new state is the reverse of the shown one: "On" sends 0, and anything else sends 1.
        Dim nState As Int32 = If(item.SubItems(1).Text = "On", 0, 1)
        ViewerCall(Sub()
                       AxCoPDFXCview1.SetCommandState(CInt(item.Text), nState)
                       ' Inside the lambda, so the list text changes only if SetCommandState did
                       ' not throw.
                       item.SubItems(1).Text = If(nState <> 0, "On", "Off")
                   End Sub)
    End Sub

    ''' <summary>"Use File" enables the file names and their Browse buttons, "Use Registry" the keys.</summary>
    Private Sub rb_IOFile_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_IOFile.CheckedChanged
        ' Runs on every change of rb_IOFile, both when it is checked and when it is unchecked, so
        ' one handler sets both groups.
        For Each c As Control In {t_ioFileSrc, t_ioFileDst, b_ioBrowse1, b_ioBrowse2}
            c.Enabled = rb_IOFile.Checked
        Next
        t_ioRegSrc.Enabled = Not rb_IOFile.Checked
        t_ioRegDst.Enabled = Not rb_IOFile.Checked
    End Sub

    Private Sub b_ioBrowse1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_ioBrowse1.Click
        Using dlg As New OpenFileDialog
            If dlg.ShowDialog() = DialogResult.OK Then t_ioFileSrc.Text = dlg.FileName
        End Using
    End Sub

    Private Sub b_ioBrowse2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_ioBrowse2.Click
        Using dlg As New SaveFileDialog
            If dlg.ShowDialog() = DialogResult.OK Then t_ioFileDst.Text = dlg.FileName
        End Using
    End Sub

    ''' <summary>A registry key's name with its hive written out: HKCU\Software\MyApp is
    ''' HKEY_CURRENT_USER\Software\MyApp.</summary>
    Function GetRegistryKeyName(ByVal keyName As String) As String
        ' Splits only at the first backslash, so "hkcu\Software\X" becomes "hkcu" and
        ' "Software\X", then "HKEY_CURRENT_USER\Software\X"; other hive names and a name with no
        ' backslash pass through unchanged.
        Dim parts() As String = keyName.Split(New Char() {"\"c}, 2)
        If StrCompare(parts(0), "HKCU") Then parts(0) = "HKEY_CURRENT_USER"
        If StrCompare(parts(0), "HKLM") Then parts(0) = "HKEY_LOCAL_MACHINE"
        Return String.Join("\", parts)
    End Function

    ''' <summary>Writes the viewer's settings, serialized, to a file or to the value "Settings" of a registry key.</summary>
    Private Sub b_IOSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_IOSave.Click
        Dim pSettings As Object = Nothing
        Dim stream As New MemoryStream
        Try
            AxCoPDFXCview1.GetSettings(pSettings)
            ' The settings object is serialized into memory first, so the same bytes can go to
            ' either a file or the registry.
            Call New BinaryFormatter().Serialize(stream, pSettings)
            If rb_IOFile.Checked Then
                File.WriteAllBytes(t_ioFileDst.Text, stream.ToArray())
            Else
                ' Registry.SetValue needs a full hive name at the start of the key, which
                ' GetRegistryKeyName supplies for the HKCU and HKLM short forms; the key is
                ' created if it does not exist.
                Registry.SetValue(GetRegistryKeyName(t_ioRegDst.Text), "Settings", stream.ToArray(), RegistryValueKind.Binary)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub b_IOLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_IOLoad.Click
        Dim pData() As Byte
        Try
            If rb_IOFile.Checked Then
                pData = File.ReadAllBytes(t_ioFileSrc.Text)
            Else
                ' Registry.GetValue returns Nothing when the key or the "Settings" value is
                ' missing, and that is turned into an IOException so the Catch below reports it.
                pData = Registry.GetValue(GetRegistryKeyName(t_ioRegSrc.Text), "Settings", Nothing)
                If pData Is Nothing Then Throw New IOException("There are no settings at " & t_ioRegSrc.Text & ".")
            End If
            ' The bytes are deserialized back into an object and handed to the viewer; any failure
            ' along the way, from reading to applying, is shown as a message.
            AxCoPDFXCview1.SetSettings(New BinaryFormatter().Deserialize(New MemoryStream(pData)))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
