Imports System.Reflection
Imports UglyToad.PdfPig.Writer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives Form1 as a person would: finds its controls by name, clicks them, answers the
''' windows that they open, and makes the PDF files to open.</summary>
Public Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As New PDFformfiller.Form1

    Public Sub New()
        Form.Show()
    End Sub

    Public Function Ctl(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True).Single(), T)
    End Function

    Public ReadOnly Property Viewer As AxPDFXCviewAxLib.AxCoPDFXCview
        Get
            Return Ctl(Of AxPDFXCviewAxLib.AxCoPDFXCview)("AxCoPDFXCview1")
        End Get
    End Property

    ''' <summary>Raises a control's Click or Scroll as the user's action would.</summary>
    Public Sub Raise(ByVal name As String, Optional ByVal handler As String = "OnClick")
        Dim c As Control = Ctl(Of Control)(name)
        c.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a control that opens a modal window; hands the first such window to answer (or
    ''' closes it) and closes any later one; returns the first one's caption and message, or Nothing.</summary>
    Public Function ClickForWindow(ByVal name As String, Optional ByVal answer As Action(Of Form) = Nothing) As String
        Dim seen As String = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x IsNot Form And x.Visible)
                                   If f Is Nothing Then Exit Sub
                                   If seen IsNot Nothing Or answer Is Nothing Then f.Close()
                                   If seen IsNot Nothing Then Exit Sub
                                   Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   seen = f.Text & "|" & If(message Is Nothing, "", message.GetValue(f))
                                   If answer IsNot Nothing Then answer(f)
                               End Sub
            t.Start()
            Raise(name)
        End Using
        Return seen
    End Function

    Public Shared Function MakePdf(ByVal title As String, ByVal author As String, ByVal pages As Int32) As String
        Dim b As New PdfDocumentBuilder
        b.DocumentInformation.Title = title
        b.DocumentInformation.Author = author
        For i = 1 To pages
            b.AddPage(UglyToad.PdfPig.Content.PageSize.Letter)
        Next
        Dim fileName = Path.Combine(Path.GetTempPath(), title & ".pdf")
        File.WriteAllBytes(fileName, b.Build())
        Return fileName
    End Function

    Public Sub Open(ByVal fileName As String, Optional ByVal password As String = "")
        Ctl(Of TextBox)("t_OpenDocFileName").Text = fileName
        Ctl(Of TextBox)("t_OpenDocPass").Text = password
        Raise("b_OpenDoc")
    End Sub

    Public Function Text(ByVal name As String) As String
        Return Ctl(Of Control)(name).Text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class

''' <summary>Collects what is written on standard output, where the printer stand-in writes its jobs.</summary>
Public Class PrinterOutput
    Implements IDisposable

    Private ReadOnly m_Old As TextWriter = Console.Out
    Private ReadOnly m_Out As New StringWriter

    Public Sub New()
        Console.SetOut(m_Out)
    End Sub

    Public Function Jobs() As String
        Return m_Out.ToString()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Console.SetOut(m_Old)
    End Sub
End Class
