Namespace Preferences
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreferencesForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Help_btn = New System.Windows.Forms.Button()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.OK_btn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._Frame1_0 = New System.Windows.Forms.GroupBox()
        Me.default_diagram_txt = New System.Windows.Forms.TextBox()
        Me.default_diagram_btn = New System.Windows.Forms.Button()
        Me.use_current_btn = New System.Windows.Forms.Button()
        Me.blank_btn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._Frame1_3 = New System.Windows.Forms.GroupBox()
        Me.Language_Combo = New System.Windows.Forms.ComboBox()
        Me.grid_spacing = New System.Windows.Forms.TextBox()
        Me.def_ip = New System.Windows.Forms.TextBox()
        Me.grid_line_spacing_lbl = New System.Windows.Forms.Label()
        Me.default_ip_address_lbl = New System.Windows.Forms.Label()
        Me._Frame1_1 = New System.Windows.Forms.GroupBox()
        Me.wkgp_pal_dir_filename = New System.Windows.Forms.TextBox()
        Me.pal_min_check = New System.Windows.Forms.CheckBox()
        Me.workgroup_library_lbl = New System.Windows.Forms.Label()
        Me._Frame1_2 = New System.Windows.Forms.GroupBox()
        Me.Default_margins_frame = New System.Windows.Forms.GroupBox()
        Me._Pan_opt_1 = New System.Windows.Forms.RadioButton()
        Me._Pan_opt_0 = New System.Windows.Forms.RadioButton()
        Me._Frame1_6 = New System.Windows.Forms.GroupBox()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.User_def_fn_frame = New System.Windows.Forms.GroupBox()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me.Check1 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray()
        Me.Frame1 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray()
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray()
        Me.Pan_opt = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray()
        Me.app_text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray()
        Me.disp_text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.manual_proxy_chk = New System.Windows.Forms.CheckBox()
        Me.en_auto_updates_chk = New System.Windows.Forms.CheckBox()
        Me.Updates_grp_box = New System.Windows.Forms.GroupBox()
        Me.username_txt = New System.Windows.Forms.TextBox()
        Me.password_msk_txt = New System.Windows.Forms.MaskedTextBox()
        Me.Password_lbl = New System.Windows.Forms.Label()
        Me.Username_lbl = New System.Windows.Forms.Label()
        Me.proxy_port_txt = New System.Windows.Forms.TextBox()
        Me.port_lbl = New System.Windows.Forms.Label()
        Me.proxy_txt = New System.Windows.Forms.TextBox()
        Me.Proxy_lbl = New System.Windows.Forms.Label()
        Me.update_type_txt = New System.Windows.Forms.Label()
        Me.update_type_combo = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.refresh_btn = New System.Windows.Forms.Button()
        Me.Show_index_chk = New System.Windows.Forms.CheckBox()
        Me.toolset_lbl = New System.Windows.Forms.Label()
        Me.Hide_lst = New System.Windows.Forms.ListBox()
        Me.toolset_combo = New System.Windows.Forms.ComboBox()
        Me.Edit_tooldefs_btn = New System.Windows.Forms.Button()
        Me.Refresh_tooldefs_btn = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Left_margin_txt = New System.Windows.Forms.TextBox()
        Me.left_margin_lbl = New System.Windows.Forms.Label()
        Me.Right_margin_txt = New System.Windows.Forms.TextBox()
        Me.right_margin_lbl = New System.Windows.Forms.Label()
        Me.Bottom_margin_txt = New System.Windows.Forms.TextBox()
        Me.bottom_margin_lbl = New System.Windows.Forms.Label()
        Me.Top_margin_txt = New System.Windows.Forms.TextBox()
        Me.top_margin_lbl = New System.Windows.Forms.Label()
        Me.MaxDocsTxt = New System.Windows.Forms.TextBox()
        Me.MaxDocsLbl = New System.Windows.Forms.Label()
        Me.text_rendering_grp_box = New System.Windows.Forms.GroupBox()
        Me.Rotated_text_render_combo = New System.Windows.Forms.ComboBox()
        Me.Normal_text_render_combo = New System.Windows.Forms.ComboBox()
        Me.tr_label2 = New System.Windows.Forms.Label()
        Me.tr_label1 = New System.Windows.Forms.Label()
        Me.reload_doc_chk = New System.Windows.Forms.CheckBox()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'Language_Combo
        '
        Me.Language_Combo.Items.AddRange(New Object() {"English (United Kingdom)"})
        Me.Language_Combo.Location = New System.Drawing.Point(12, 12)
        Me.Language_Combo.Name = "Language_Combo"
        Me.Language_Combo.Size = New System.Drawing.Size(200, 21)
        Me.Language_Combo.Text = "English (United Kingdom)"
        '
        'OK_btn
        '
        Me.OK_btn.Location = New System.Drawing.Point(56, 48)
        Me.OK_btn.Name = "OK_btn"
        Me.OK_btn.Size = New System.Drawing.Size(75, 23)
        Me.OK_btn.Text = "OK"
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Location = New System.Drawing.Point(137, 48)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_btn.Text = "Cancel"
        '
        'PreferencesForm
        '
        Me.ClientSize = New System.Drawing.Size(224, 83)
        Me.Controls.Add(Me.Language_Combo)
        Me.Controls.Add(Me.OK_btn)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Name = "PreferencesForm"
        Me.Text = "Preferences"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents Help_btn As System.Windows.Forms.Button
    Public WithEvents Cancel_btn As System.Windows.Forms.Button
    Public WithEvents OK_btn As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents default_diagram_txt As System.Windows.Forms.TextBox
    Public WithEvents default_diagram_btn As System.Windows.Forms.Button
    Public WithEvents use_current_btn As System.Windows.Forms.Button
    Public WithEvents blank_btn As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _Frame1_3 As System.Windows.Forms.GroupBox
    Public WithEvents Language_Combo As System.Windows.Forms.ComboBox
    Public WithEvents grid_spacing As System.Windows.Forms.TextBox
    Public WithEvents def_ip As System.Windows.Forms.TextBox
    Public WithEvents grid_line_spacing_lbl As System.Windows.Forms.Label
    Public WithEvents default_ip_address_lbl As System.Windows.Forms.Label
    Public WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents wkgp_pal_dir_filename As System.Windows.Forms.TextBox
    Public WithEvents pal_min_check As System.Windows.Forms.CheckBox
    Public WithEvents workgroup_library_lbl As System.Windows.Forms.Label
    Public WithEvents _Frame1_2 As System.Windows.Forms.GroupBox
    Public WithEvents Default_margins_frame As System.Windows.Forms.GroupBox
    Public WithEvents _Pan_opt_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Pan_opt_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame1_6 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents User_def_fn_frame As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents Check1 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Frame1 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Pan_opt As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents app_text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents disp_text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents manual_proxy_chk As System.Windows.Forms.CheckBox
    Friend WithEvents en_auto_updates_chk As System.Windows.Forms.CheckBox
    Friend WithEvents Updates_grp_box As System.Windows.Forms.GroupBox
    Friend WithEvents username_txt As System.Windows.Forms.TextBox
    Friend WithEvents password_msk_txt As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Password_lbl As System.Windows.Forms.Label
    Friend WithEvents Username_lbl As System.Windows.Forms.Label
    Friend WithEvents proxy_port_txt As System.Windows.Forms.TextBox
    Friend WithEvents port_lbl As System.Windows.Forms.Label
    Friend WithEvents proxy_txt As System.Windows.Forms.TextBox
    Friend WithEvents Proxy_lbl As System.Windows.Forms.Label
    Friend WithEvents update_type_txt As System.Windows.Forms.Label
    Friend WithEvents update_type_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents refresh_btn As System.Windows.Forms.Button
    Friend WithEvents Show_index_chk As System.Windows.Forms.CheckBox
    Friend WithEvents toolset_lbl As System.Windows.Forms.Label
    Friend WithEvents Hide_lst As System.Windows.Forms.ListBox
    Friend WithEvents toolset_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Edit_tooldefs_btn As System.Windows.Forms.Button
    Friend WithEvents Refresh_tooldefs_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Left_margin_txt As System.Windows.Forms.TextBox
    Friend WithEvents left_margin_lbl As System.Windows.Forms.Label
    Friend WithEvents Right_margin_txt As System.Windows.Forms.TextBox
    Friend WithEvents right_margin_lbl As System.Windows.Forms.Label
    Friend WithEvents Bottom_margin_txt As System.Windows.Forms.TextBox
    Friend WithEvents bottom_margin_lbl As System.Windows.Forms.Label
    Friend WithEvents Top_margin_txt As System.Windows.Forms.TextBox
    Friend WithEvents top_margin_lbl As System.Windows.Forms.Label
    Public WithEvents MaxDocsTxt As System.Windows.Forms.TextBox
    Public WithEvents MaxDocsLbl As System.Windows.Forms.Label
    Friend WithEvents text_rendering_grp_box As System.Windows.Forms.GroupBox
    Friend WithEvents Rotated_text_render_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Normal_text_render_combo As System.Windows.Forms.ComboBox
    Friend WithEvents tr_label2 As System.Windows.Forms.Label
    Friend WithEvents tr_label1 As System.Windows.Forms.Label
    Public WithEvents reload_doc_chk As System.Windows.Forms.CheckBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
