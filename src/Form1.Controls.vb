Option Strict Off
Option Explicit On
Imports System.Windows.Forms



Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Global Variables for controls"

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in this class can bind to these controls. Assigning a
    ''' new control to a field moves those handlers to it, and setting it to Nothing detaches them.
    ''' Dim at class level makes them private.
    ''' </summary>
    Dim WithEvents cb_Standard As CheckBox
    ''' <summary>
    ''' These checkboxes, from here to cb_CommentAndMarkup, are not reached through these fields
    ''' when the viewer reports a change. OnPropertyChangedView looks each one up on tabPage3 by its
    ''' control Name, "cb_" plus a bar or pane name from aBarName (e.g. "cb_Zoom"), so a control
    ''' whose Name no longer follows that rule stops tracking the viewer.
    ''' </summary>
    Dim WithEvents cb_File As CheckBox
    Dim WithEvents cb_Status As CheckBox
    Dim WithEvents cb_Tab As CheckBox
    Dim WithEvents cb_Menu As CheckBox
    Dim WithEvents cb_Launch As CheckBox
    Dim WithEvents cb_PagesLayout As CheckBox
    Dim WithEvents cb_PagesNavigation As CheckBox
    Dim WithEvents cb_Options As CheckBox
    Dim WithEvents cb_Find As CheckBox
    Dim WithEvents cb_Zoom As CheckBox
    Dim WithEvents cb_RotateView As CheckBox
    Dim WithEvents cb_CommentAndMarkup As CheckBox
    ''' <summary>
    ''' Friend lets other code in the assembly reach the viewer directly. Handles clauses here still
    ''' bind only through this field.
    ''' </summary>
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Private WithEvents tabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ShowActiveDocument sets this label on form load and after each active-document change. It
    ''' shows the document's file name, or "&lt;None&gt;" when g_nActiveDocID is 0 or less.
    ''' </summary>
    Private WithEvents l_pFileName As System.Windows.Forms.Label
    Private WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents l_PrinterName As System.Windows.Forms.Label
    ''' <summary>
    ''' A click writes Print.Grayscale, Print.Reverse and Print.Range to the viewer before it prints
    ''' the active document without a dialog.
    ''' </summary>
    Private WithEvents b_Print As System.Windows.Forms.Button
    Private WithEvents cb_printGrayscale As System.Windows.Forms.CheckBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents cb_printReverse As System.Windows.Forms.CheckBox
    Private WithEvents label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The text is sent as Print.Range only while rb_printExactly is checked.
    ''' </summary>
    Private WithEvents t_printExactly As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive, so only one of them can
    ''' be checked at a time.
    ''' </summary>
    Private WithEvents rb_printExactly As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The range is chosen in order: the typed pages if rb_printExactly is checked, then "Current",
    ''' and otherwise "All".
    ''' </summary>
    Private WithEvents rb_printCurr As System.Windows.Forms.RadioButton
    Private WithEvents rb_printAll As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Prints the active document through the viewer's own print dialog, so the Print.* values are
    ''' not sent from here.
    ''' </summary>
    Private WithEvents b_PrintDlg As System.Windows.Forms.Button
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents cb_DenyExport As System.Windows.Forms.CheckBox
    Private WithEvents cb_DenyContext As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents tabPage6 As System.Windows.Forms.TabPage
    Private WithEvents groupBox8 As System.Windows.Forms.GroupBox
    Private WithEvents cb_Transparent As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A click writes every Export.* value from this tab to the viewer, then exports the active
    ''' document without a dialog.
    ''' </summary>
    Private WithEvents b_ApplyAndExport As System.Windows.Forms.Button
    Private WithEvents label28 As System.Windows.Forms.Label
    Private WithEvents t_exportFileName As System.Windows.Forms.TextBox
    Private WithEvents label27 As System.Windows.Forms.Label
    Private WithEvents b_exportBrowse As System.Windows.Forms.Button
    ''' <summary>
    ''' Filled by FolderBrowserDialog1 or by typing, and sent as Export.Folder.
    ''' </summary>
    Private WithEvents t_exportDestination As System.Windows.Forms.TextBox
    Private WithEvents label26 As System.Windows.Forms.Label
    Private WithEvents gb_exportRange As System.Windows.Forms.GroupBox
    Private WithEvents cb_exportReverse As System.Windows.Forms.CheckBox
    Private WithEvents label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sent as Export.Range only while rb_exportExactly is checked; otherwise the range is
    ''' "Current" or "All".
    ''' </summary>
    Private WithEvents t_exportExactly As System.Windows.Forms.TextBox
    Private WithEvents rb_exportExactly As System.Windows.Forms.RadioButton
    Private WithEvents rb_exportCurr As System.Windows.Forms.RadioButton
    Private WithEvents rb_exportAll As System.Windows.Forms.RadioButton
    Private WithEvents label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The typed or selected text is sent as Export.Resolution without conversion.
    ''' </summary>
    Private WithEvents cob_Resolution As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Export.Mode is the position of the current text in Items, so text that matches no item sends
    ''' -1.
    ''' </summary>
    Private WithEvents cob_ExportMode As System.Windows.Forms.ComboBox
    Private WithEvents cob_ImageType As System.Windows.Forms.ComboBox
    Private WithEvents label23 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents btn_ShowExportDialog As System.Windows.Forms.Button
    Private WithEvents rb_exportImages As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Updated together with l_pFileName by ShowActiveDocument.
    ''' </summary>
    Private WithEvents l_pFileNameExp As System.Windows.Forms.Label
    Private WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
#End Region

End Class
