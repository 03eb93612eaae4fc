' STAND-IN, not the real viewer. The PDF viewer ActiveX control that Form1 hosts can't be had here
' (no COM, no Windows), so this plain WinForms Control stands in for it, with the members that Form1
' calls, in the shapes it calls them: results come back through ByRef arguments, and a failure throws
' a COMException whose HRESULT GetTextFromResult turns into text. Documents are read with PdfPig,
' scripts run with Jint. Pages are not rendered: the control only lists the open documents, print
' jobs go to the printer stand-in (StandInPrinter.vb), and export writes blank pages of each page's
' size at the chosen resolution, in the formats that System.Drawing writes, and TIFF files of several
' pages with LibTiff.NET.

''' <summary>Raised for every change of a viewer property, e.g. "Documents.Active". DocPropName would
''' name a changed document property; this stand-in's documents never change, so it is empty.</summary>
Public Class PropertyChangeEventArgs
    Inherits EventArgs
    Public ReadOnly Name As String
    Public ReadOnly DocPropName As String

    Public Sub New(ByVal name As String, ByVal docPropName As String)
        Me.Name = name
        Me.DocPropName = docPropName
    End Sub
End Class

Partial Public Class AxCoPDFXCview
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public Const E_FILENOTFOUND As Int32 = &H80070002
    Public Const E_INVALIDARG As Int32 = &H80070057
    Public Const E_NOTPDF As Int32 = &H82000001
    Public Const E_PASSWORD As Int32 = &H82000002
    Public Const E_NODOCUMENT As Int32 = &H82000003
    Public Const E_JSERROR As Int32 = &H82000004
    Public Const E_NOTIMPL As Int32 = &H80004001
    Public Const E_CMDDISABLED As Int32 = &H82000005
    ''' <summary>OpenDocument flag: show no dialog of the viewer's own (no password prompt).</summary>
    Public Const OpenFlag_NoUI As Int32 = 1

    Private Shared ReadOnly ErrorTexts As New Dictionary(Of Int32, String) From {
        {E_FILENOTFOUND, "The file was not found."},
        {E_INVALIDARG, "Invalid argument."},
        {E_NOTPDF, "The file is not a PDF document or is damaged."},
        {E_PASSWORD, "The password is not correct."},
        {E_NODOCUMENT, "There is no such document."},
        {E_JSERROR, "JavaScript error:"},
        {E_NOTIMPL, "The viewer can't do this:"},
        {E_CMDDISABLED, "The command is turned off:"}}

    Public Event OnPropertyChanged As EventHandler(Of PropertyChangeEventArgs)

    Private Class Document
        Public ID As Int32
        Public Props As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>Each page's width and height in points.</summary>
        Public PageSizes As List(Of System.Drawing.SizeF)
    End Class

    Private ReadOnly m_Docs As New List(Of Document)
    Private m_NextID As Int32 = 1
    Private m_ActiveID As Int32 = 0
    Private m_LastError As String = ""
    ''' <summary>The viewer's settings: application title, bars' and panes' visibility, commands'
    ''' states, options; their defaults below.</summary>
    Private m_Props As Dictionary(Of String, Object) = DefaultSettings()

    Private Shared Function DefaultSettings() As Dictionary(Of String, Object)
        Return New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"AppTitle", "PDF Viewer"},
            {"Print.Printer", StandInPrinter.PrinterName}, {"Print.Grayscale", False}, {"Print.Reverse", False}, {"Print.Range", "All"},
            {"Export.ImageType", "PNG"}, {"Export.Mode", 2}, {"Export.Resolution", 72}, {"Export.Transparent", False}, {"Export.Range", "All"}, {"Export.Reverse", False},
            {"Export.Folder", Environment.GetFolderPath(Environment.SpecialFolder.Personal)}, {"Export.FileName", "<File Name>_<Page Number>"}}
    End Function

    Public Property OcxState As AxHost.State

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Private Sub Fail(ByVal hr As Int32, Optional ByVal detail As String = "")
        m_LastError = detail
        Throw New COMException(ErrorTexts(hr) & If(detail = "", "", " " & detail), hr)
    End Sub

    Private Sub Changed(ByVal name As String)
        RaiseEvent OnPropertyChanged(Me, New PropertyChangeEventArgs(name, ""))
        Invalidate()
    End Sub

    ''' <summary>Once ready, the viewer tells its host its whole state.</summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        Changed("FullUpdate")
    End Sub

    ''' <summary>Lists the open documents, the active one marked, in place of their pages.</summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim lines = m_Docs.Select(Function(d) If(d.ID = m_ActiveID, "> ", "   ") & d.Props("Title") & "  (" & d.Props("FileName") & ")")
        e.Graphics.DrawString(m_Props("AppTitle") & vbCrLf & vbCrLf & String.Join(vbCrLf, lines), Font, System.Drawing.Brushes.Black, 8, 8)
    End Sub

    Public Sub GetTextFromResult(ByVal hr As Int32, ByRef text As String)
        If Not ErrorTexts.TryGetValue(hr, text) Then Fail(E_INVALIDARG, "Unknown result code " & Hex(hr) & ".")
        If m_LastError <> "" Then text &= " " & m_LastError
    End Sub

    Private Function FindDoc(ByVal docID As Int32) As Document
        Dim d As Document = m_Docs.Find(Function(x) x.ID = docID)
        If d Is Nothing Then Fail(E_NODOCUMENT, "(ID " & docID & ")")
        Return d
    End Function

    Public Sub GetDocumentsCount(ByRef count As Int32)
        count = m_Docs.Count
    End Sub

    Public Sub GetDocumentIndex(ByVal docID As Int32, ByRef index As Int32)
        index = m_Docs.IndexOf(FindDoc(docID))
    End Sub

    Public Sub GetDocumentID(ByVal index As Int32, ByRef docID As Int32)
        If index < 0 Or index >= m_Docs.Count Then Fail(E_NODOCUMENT, "(index " & index & ")")
        docID = m_Docs(index).ID
    End Sub

    Public Sub GetDocumentProperty(ByVal docID As Int32, ByVal name As String, ByRef value As Object, ByVal flags As Int32)
        If Not FindDoc(docID).Props.TryGetValue(name, value) Then Fail(E_INVALIDARG, name)
    End Sub

    ''' <summary>Reads a PDF's information, version, pages and layout with PdfPig.</summary>
    Private Function ReadDocument(ByVal fileName As String, ByVal password As String) As Document
        If Not File.Exists(fileName) Then Fail(E_FILENOTFOUND, fileName)
        Dim d As New Document
        Try
            Using pdf = UglyToad.PdfPig.PdfDocument.Open(fileName, New UglyToad.PdfPig.ParsingOptions With {.Password = password})
                Dim info = pdf.Information
                d.Props("FileName") = Path.GetFullPath(fileName)
                d.Props("Modified") = 0
                d.Props("Title") = If(info.Title, "")
                d.Props("Author") = If(info.Author, "")
                d.Props("Subject") = If(info.Subject, "")
                d.Props("Keywords") = If(info.Keywords, "")
                d.Props("Producer") = If(info.Producer, "")
                d.Props("Creator") = If(info.Creator, "")
                ' One byte: the major number in the high nibble, the minor in the low one (1.7 is &H17).
                Dim major As Int32 = Int(pdf.Version)
                d.Props("Version") = (major << 4) Or CInt(Math.Round((pdf.Version - major) * 10))
                d.Props("Pages.Count") = pdf.NumberOfPages
                d.PageSizes = pdf.GetPages().Select(Function(p) New System.Drawing.SizeF(p.Width, p.Height)).ToList()
                d.Props("Pages.Current") = 0
                Dim layout As UglyToad.PdfPig.Tokens.NameToken = Nothing
                pdf.Structure.Catalog.CatalogDictionary.TryGet(UglyToad.PdfPig.Tokens.NameToken.PageLayout, layout)
                d.Props("Pages.Layout") = If(layout Is Nothing, "SinglePage", layout.Data)
                d.Props("Pages.Zoom") = 100
            End Using
        Catch ex As UglyToad.PdfPig.Exceptions.PdfDocumentEncryptedException
            Fail(E_PASSWORD, Path.GetFileName(fileName))
        Catch ex As Exception
            Fail(E_NOTPDF, Path.GetFileName(fileName))
        End Try
        Return d
    End Function

    ''' <summary>Opens a PDF file and makes it the active document. Unless flags hold OpenFlag_NoUI,
    ''' a wrong password is asked for again once.</summary>
    Public Sub OpenDocument(ByVal fileName As String, ByVal password As String, ByRef docID As Int32, ByVal flags As Int32)
        Dim d As Document
        Try
            d = ReadDocument(fileName, password)
        Catch ex As COMException When ex.ErrorCode = E_PASSWORD And (flags And OpenFlag_NoUI) = 0
            d = ReadDocument(fileName, InputBox("Password for " & Path.GetFileName(fileName) & ":", m_Props("AppTitle")))
        End Try
        d.ID = m_NextID
        m_NextID += 1
        m_Docs.Add(d)
        docID = d.ID
        Activate(d.ID)
        Changed("Documents.Count")
    End Sub

    ''' <summary>The viewer's own Open dialog; a failure shows the viewer's own error box.</summary>
    Public Sub ShowOpenDialog()
        Using dlg As New OpenFileDialog With {.Title = m_Props("AppTitle"), .Filter = "PDF files (*.pdf)|*.pdf"}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Try
                OpenDocument(dlg.FileName, "", 0, 0)
            Catch ex As COMException
                MessageBox.Show(Me, ex.Message, m_Props("AppTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    Private Sub Activate(ByVal docID As Int32)
        If docID = m_ActiveID Then Exit Sub
        m_ActiveID = docID
        Changed("Documents.Active")
    End Sub

    Public Sub CloseDocument(ByVal docID As Int32)
        m_Docs.Remove(FindDoc(docID))
        If docID = m_ActiveID Then Activate(If(m_Docs.Count = 0, 0, m_Docs(m_Docs.Count - 1).ID))
        Changed("Documents.Count")
    End Sub

    Public Sub CloseAllDocuments()
        m_Docs.Clear()
        Activate(0)
        Changed("Documents.Count")
    End Sub

    ''' <summary>Parses a view object's name, e.g. View.Bars["Menu"].Visible or
    ''' Documents[#3].View.Panes["Bookmarks"].Visible; objType holds 1 for the main view, 2 for a pane.</summary>
    Public Sub GetViewObjectFromName(ByVal name As String, ByRef objType As Int32, ByRef objIndex As Int32, ByRef objName As String)
        Dim m = System.Text.RegularExpressions.Regex.Match(name, "^(Documents\[#(\d+)\]\.)?View\.(Bars|Panes)\[""(\w+)""\]\.Visible$", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        If Not m.Success Then Fail(E_INVALIDARG, name)
        If m.Groups(1).Success Then FindDoc(CInt(m.Groups(2).Value))
        objType = If(m.Groups(1).Success, 0, 1) Or If(StrComp(m.Groups(3).Value, "Panes", CompareMethod.Text) = 0, 2, 0)
        objIndex = 0
        objName = m.Groups(4).Value
    End Sub

    ''' <summary>A view object's key in the settings: documents share their bars' and panes' visibility.</summary>
    Private Function ViewKey(ByVal name As String) As String
        Dim objType As Int32, objName As String = ""
        GetViewObjectFromName(name, objType, 0, objName)
        Return If((objType And 2) <> 0, "View.Panes[""", "View.Bars[""") & objName & """].Visible"
    End Function

    Public Sub GetProperty(ByVal name As String, ByRef value As Object, ByVal flags As Int32)
        If StrComp(name, "Documents.Count", CompareMethod.Text) = 0 Then
            value = m_Docs.Count
        ElseIf StrComp(name, "Documents.Active", CompareMethod.Text) = 0 Then
            value = m_ActiveID
        ElseIf name.Contains("View.") Then
            If Not m_Props.TryGetValue(ViewKey(name), value) Then value = 1
        ElseIf Not m_Props.TryGetValue(name, value) Then
            Fail(E_INVALIDARG, name)
        End If
    End Sub

    Public Sub SetProperty(ByVal name As String, ByVal value As Object, ByVal flags As Int32)
        If StrComp(name, "Documents.Active", CompareMethod.Text) = 0 Then
            Activate(FindDoc(CInt(value)).ID)
            Exit Sub
        ElseIf name.Contains("View.") Then
            m_Props(ViewKey(name)) = If(CInt(value) <> 0, 1, 0)
        Else
            m_Props(name) = value
        End If
        Changed(name)
    End Sub

    ''' <summary>Runs a script with Jint; result is the value of its last statement.</summary>
    Public Sub RunJavaScript(ByVal script As String, ByRef result As String)
        Try
            result = New Jint.Engine().Evaluate(script).ToString()
        Catch ex As Exception
            Fail(E_JSERROR, ex.Message)
        End Try
    End Sub

    ''' <summary>A command of the viewer's own, such as its menu items run; Run does its work.</summary>
    Private Class Command
        Public ID As Int32
        Public Name As String
        Public AdobeName As String
        Public Run As Action
    End Class

    Private ReadOnly m_Commands As New List(Of Command) From {
        New Command With {.ID = 1, .Name = "OpenDialog", .AdobeName = "Open", .Run = AddressOf ShowOpenDialog},
        New Command With {.ID = 2, .Name = "Close", .AdobeName = "Close", .Run = Sub() CloseDocument(m_ActiveID)},
        New Command With {.ID = 3, .Name = "CloseAll", .AdobeName = "CloseAll", .Run = AddressOf CloseAllDocuments},
        New Command With {.ID = 4, .Name = "PrintDialog", .AdobeName = "Print", .Run = Sub() PrintDocument(m_ActiveID, True)},
        New Command With {.ID = 5, .Name = "ExportDialog", .AdobeName = "Export", .Run = Sub() ExportDocument(m_ActiveID, True)}}

    Private Function CommandStateKey(ByVal c As Command) As String
        Return "Commands[""" & c.Name & """].State"
    End Function

    ''' <summary>A command's state, kept with the settings: 1 on (the default), 0 off.</summary>
    Private Function CommandState(ByVal c As Command) As Int32
        Dim value As Object = Nothing
        If Not m_Props.TryGetValue(CommandStateKey(c), value) Then value = 1
        Return value
    End Function

    Private Function FindCommand(ByVal id As Int32) As Command
        Dim c As Command = m_Commands.Find(Function(x) x.ID = id)
        If c Is Nothing Then Fail(E_INVALIDARG, "Command ID " & id & ".")
        Return c
    End Function

    Public Sub GetCommandsCount(ByRef count As Int32)
        count = m_Commands.Count
    End Sub

    Public Sub GetCommandInfo(ByVal index As Int32, ByRef id As Int32, ByRef state As Int32, ByRef name As String, ByRef adobeName As String)
        Dim c = m_Commands(index)
        id = c.ID
        state = CommandState(c)
        name = c.Name
        adobeName = c.AdobeName
    End Sub

    Public Sub SetCommandState(ByVal id As Int32, ByVal state As Int32)
        SetProperty(CommandStateKey(FindCommand(id)), If(state <> 0, 1, 0), 0)
    End Sub

    ''' <summary>Runs a command; one that is off is refused.</summary>
    Public Sub ExecuteCommand(ByVal id As Int32)
        Dim c = FindCommand(id)
        If CommandState(c) = 0 Then Fail(E_CMDDISABLED, c.Name)
        c.Run()
    End Sub

    ''' <summary>The viewer's settings, to be kept: a serializable copy.</summary>
    Public Sub GetSettings(ByRef settings As Object)
        settings = New Dictionary(Of String, Object)(m_Props)
    End Sub

    ''' <summary>Takes settings that GetSettings gave; what they leave out goes back to its default.</summary>
    Public Sub SetSettings(ByVal settings As Object)
        m_Props = DefaultSettings()
        For Each setting As KeyValuePair(Of String, Object) In settings
            m_Props(setting.Key) = setting.Value
        Next
        Changed("FullUpdate")
    End Sub
End Class
