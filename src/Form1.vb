' Declares, as WithEvents fields, the controls of a tabbed Windows Forms window: text boxes,
' buttons, check boxes, radio buttons, combo boxes, a numeric up-down, a track bar, labels and an
' open-file dialog. Because every field is WithEvents, any method of this class whose Handles
' clause names one of them is attached when the field is assigned and detached when it is
' reassigned. Each field holds Nothing until it is assigned, so code that reads these controls
' must run only after they exist.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls on tab pages that are not selected still exist and keep their values, so code can
    ''' read them whichever tab is showing.
    ''' </summary>
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents b_SetAppTitle As System.Windows.Forms.Button
    Private WithEvents cb_EnableAllAccel As System.Windows.Forms.CheckBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons are mutually exclusive only within one container, so this pair acts as a
    ''' single choice only while both sit in the same parent.
    ''' </summary>
    Private WithEvents rb_MDI As System.Windows.Forms.RadioButton
    Private WithEvents rb_SDI As System.Windows.Forms.RadioButton
    Private WithEvents t_AppTitle As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents tabPage2 As System.Windows.Forms.TabPage
    Private WithEvents t_Creator As System.Windows.Forms.TextBox
    Private WithEvents t_Producer As System.Windows.Forms.TextBox
    Private WithEvents t_Keywords As System.Windows.Forms.TextBox
    Private WithEvents t_Subject As System.Windows.Forms.TextBox
    Private WithEvents t_Author As System.Windows.Forms.TextBox
    Private WithEvents t_Title As System.Windows.Forms.TextBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, so code indexing with it must check for that
    ''' first.
    ''' </summary>
    Private WithEvents cob_PagesZoom As System.Windows.Forms.ComboBox
    Private WithEvents cob_PagesLayout As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Value is a Decimal clamped to Minimum through Maximum, so using it as a page number needs an
    ''' explicit integer conversion.
    ''' </summary>
    Private WithEvents nud_GoToPage As System.Windows.Forms.NumericUpDown
    Private WithEvents l_CurrentPage As System.Windows.Forms.Label
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents l_PagesCount As System.Windows.Forms.Label
    Private WithEvents l_Version As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents l_FileName As System.Windows.Forms.Label
    Private WithEvents l_ID As System.Windows.Forms.Label
    Private WithEvents l_totalOpened As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is an Integer always kept within Minimum through Maximum; setting it outside that
    ''' range throws.
    ''' </summary>
    Private WithEvents tb_ActiveDocs As System.Windows.Forms.TrackBar
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents cb_OpenWithoutUI As System.Windows.Forms.CheckBox
    Private WithEvents b_CloseAllDocs As System.Windows.Forms.Button
    Private WithEvents b_CloseActDoc As System.Windows.Forms.Button
    Private WithEvents t_OpenDocPass As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents b_OpenDoc As System.Windows.Forms.Button
    Private WithEvents b_Browse As System.Windows.Forms.Button
    Private WithEvents t_OpenDocFileName As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents tabPage3 As System.Windows.Forms.TabPage
    Private WithEvents tabPage4 As System.Windows.Forms.TabPage
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents t_Jresult As System.Windows.Forms.TextBox
    Private WithEvents b_JRun As System.Windows.Forms.Button
    Private WithEvents t_Jscript As System.Windows.Forms.TextBox
    ''' <summary>
    ''' FileName is meaningful only after ShowDialog returns DialogResult.OK; on Cancel it keeps its
    ''' earlier value.
    ''' </summary>
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Friend, unlike the other fields, lets any code in the same assembly reach this label.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents cb_Comments As System.Windows.Forms.CheckBox
    Private WithEvents cb_Search As System.Windows.Forms.CheckBox
    Private WithEvents cb_Fields As System.Windows.Forms.CheckBox
    Private WithEvents cb_Layers As System.Windows.Forms.CheckBox
    Private WithEvents cb_Thumbnails As System.Windows.Forms.CheckBox
    Private WithEvents cb_Bookmarks As System.Windows.Forms.CheckBox
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents cb_Properties As System.Windows.Forms.CheckBox
    Private WithEvents cb_Promoting As System.Windows.Forms.CheckBox
    Private WithEvents label5 As System.Windows.Forms.Label

End Class
