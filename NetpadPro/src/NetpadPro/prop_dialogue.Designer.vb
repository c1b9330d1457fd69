Namespace NetpadPro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class prop_dialogue
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
	End Sub
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Help_btn As System.Windows.Forms.Button
	Public WithEvents Cancel_btn As System.Windows.Forms.Button
	Public WithEvents OK_btn As System.Windows.Forms.Button
	Public WithEvents objnum_lbl As System.Windows.Forms.Label
	Friend WithEvents links_btn As System.Windows.Forms.Button
	Friend WithEvents toolset_combo As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents CD1Open As System.Windows.Forms.OpenFileDialog
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents Draw_groupbox As System.Windows.Forms.GroupBox
	Friend WithEvents rflip_combo As System.Windows.Forms.ComboBox
	Friend WithEvents qrflip_lbl As System.Windows.Forms.Label
	Friend WithEvents angle_lst As System.Windows.Forms.ListBox
	Public WithEvents name_text As System.Windows.Forms.TextBox
	Public WithEvents type_lbl As System.Windows.Forms.Label
	Public WithEvents xscale_text As System.Windows.Forms.TextBox
	Public WithEvents xscale_lbl As System.Windows.Forms.Label
	Public WithEvents yscale_lbl As System.Windows.Forms.Label
	Friend WithEvents rotate_lbl As System.Windows.Forms.Label
	Friend WithEvents rotate_text As System.Windows.Forms.TextBox
	Friend WithEvents bkgnd_chk As System.Windows.Forms.CheckBox
	Public WithEvents yscale_text As System.Windows.Forms.TextBox
	Public WithEvents layer_txt As System.Windows.Forms.TextBox
	Public WithEvents layer_lbl As System.Windows.Forms.Label
	Public WithEvents tool_text As System.Windows.Forms.TextBox
	Public WithEvents float_lbl As System.Windows.Forms.Label
	Friend WithEvents labels_GroupBox As System.Windows.Forms.GroupBox
	Public WithEvents caption_text As System.Windows.Forms.TextBox
	Public WithEvents name_lbl As System.Windows.Forms.Label
	Public WithEvents ip_address As System.Windows.Forms.TextBox
	Public WithEvents ip_lbl As System.Windows.Forms.Label
	Friend WithEvents label_pos_combo2 As System.Windows.Forms.ComboBox
	Friend WithEvents label_pos_combo1 As System.Windows.Forms.ComboBox
	Public WithEvents lock_btn1 As System.Windows.Forms.Button
	Public WithEvents lock_btn2 As System.Windows.Forms.Button
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents uservar_groupbox As System.Windows.Forms.GroupBox
	Friend WithEvents var2_btn As System.Windows.Forms.Button
	Friend WithEvents var1_btn As System.Windows.Forms.Button
	Friend WithEvents var2_txt As System.Windows.Forms.TextBox
	Friend WithEvents var1_txt As System.Windows.Forms.TextBox
	Friend WithEvents var2_lbl As System.Windows.Forms.Label
	Friend WithEvents var1_lbl As System.Windows.Forms.Label
	Friend WithEvents show_tools_btn As System.Windows.Forms.Button
	Friend WithEvents Hyperlink_groupbox As System.Windows.Forms.GroupBox
	Public WithEvents pick_locn_btn As System.Windows.Forms.Button
	Friend WithEvents seek_txt As System.Windows.Forms.TextBox
	Friend WithEvents link_txt As System.Windows.Forms.TextBox
	Public WithEvents link_lbl As System.Windows.Forms.Label
	Public WithEvents link_chk As System.Windows.Forms.CheckBox
	Friend WithEvents use_bookmark_btn As System.Windows.Forms.Button
	Friend WithEvents page_lbl As System.Windows.Forms.Label
	Friend WithEvents page_txt As System.Windows.Forms.TextBox
	Public WithEvents location_lbl As System.Windows.Forms.Label
	Public WithEvents seek_lbl As System.Windows.Forms.Label
#End Region
End Class
End Namespace
