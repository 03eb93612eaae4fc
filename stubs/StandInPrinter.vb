' STAND-IN, not a printer: the viewer stand-in (AxCoPDFXCview.vb) hands its print jobs here, and this
' writes one line a job on standard output: printer, file, pages in print order, grayscale or color.
' No page is rendered or printed.
Public Class StandInPrinter
    Public Const PrinterName As String = "Stand-in Printer"

    Public Shared Sub Print(ByVal fileName As String, ByVal pages As IEnumerable(Of Int32), ByVal bGrayscale As Boolean)
        Console.WriteLine("{0}: {1}; pages {2}; {3}", PrinterName, fileName, String.Join(", ", pages), If(bGrayscale, "grayscale", "color"))
    End Sub
End Class
