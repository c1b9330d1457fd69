<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseMgrForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseMgrForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.menu_file = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_install_lic = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_open_folder = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_about = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_exit = New System.Windows.Forms.ToolStripMenuItem
        Me.To_order_more_lbl = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.File1_lst = New System.Windows.Forms.ListBox
        Me.auto_update_dis_chk = New System.Windows.Forms.CheckBox
        Me.lic_opt_lbl = New System.Windows.Forms.Label
        Me.Save_btn = New System.Windows.Forms.Button
        Me.get_btn = New System.Windows.Forms.Button
        Me.copy_btn = New System.Windows.Forms.Button
        Me.hardware_id_txt = New System.Windows.Forms.TextBox
        Me.hid_lbl = New System.Windows.Forms.Label
        Me.Orgname_txt = New System.Windows.Forms.TextBox
        Me.org_name_lbl = New System.Windows.Forms.Label
        Me.Username_txt = New System.Windows.Forms.TextBox
        Me.user_name_lbl = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.buynow_btn = New System.Windows.Forms.Button
        Me.Link_lbl = New System.Windows.Forms.LinkLabel
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_file})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(403, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menu_file
        '
        Me.menu_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_install_lic, Me.menu_open_folder, Me.menu_about, Me.menu_exit})
        Me.menu_file.Name = "menu_file"
        Me.menu_file.Size = New System.Drawing.Size(37, 22)
        Me.menu_file.Text = "File"
        '
        'menu_install_lic
        '
        Me.menu_install_lic.Name = "menu_install_lic"
        Me.menu_install_lic.Size = New System.Drawing.Size(177, 22)
        Me.menu_install_lic.Text = "Install a License File"
        '
        'menu_open_folder
        '
        Me.menu_open_folder.Name = "menu_open_folder"
        Me.menu_open_folder.Size = New System.Drawing.Size(177, 22)
        Me.menu_open_folder.Text = "Open Folder"
        '
        'menu_about
        '
        Me.menu_about.Name = "menu_about"
        Me.menu_about.Size = New System.Drawing.Size(177, 22)
        Me.menu_about.Text = "About"
        '
        'menu_exit
        '
        Me.menu_exit.Name = "menu_exit"
        Me.menu_exit.Size = New System.Drawing.Size(177, 22)
        Me.menu_exit.Text = "Exit"
        '
        'To_order_more_lbl
        '
        Me.To_order_more_lbl.AutoSize = True
        Me.To_order_more_lbl.Location = New System.Drawing.Point(20, 326)
        Me.To_order_more_lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.To_order_more_lbl.Name = "To_order_more_lbl"
        Me.To_order_more_lbl.Size = New System.Drawing.Size(218, 13)
        Me.To_order_more_lbl.TabIndex = 10
        Me.To_order_more_lbl.Text = "To order more than one license please visit..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.File1_lst)
        Me.GroupBox1.Controls.Add(Me.auto_update_dis_chk)
        Me.GroupBox1.Controls.Add(Me.lic_opt_lbl)
        Me.GroupBox1.Controls.Add(Me.Save_btn)
        Me.GroupBox1.Controls.Add(Me.get_btn)
        Me.GroupBox1.Controls.Add(Me.copy_btn)
        Me.GroupBox1.Controls.Add(Me.hardware_id_txt)
        Me.GroupBox1.Controls.Add(Me.hid_lbl)
        Me.GroupBox1.Controls.Add(Me.Orgname_txt)
        Me.GroupBox1.Controls.Add(Me.org_name_lbl)
        Me.GroupBox1.Controls.Add(Me.Username_txt)
        Me.GroupBox1.Controls.Add(Me.user_name_lbl)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(379, 186)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "License Details"
        '
        'File1_lst
        '
        Me.File1_lst.FormattingEnabled = True
        Me.File1_lst.Location = New System.Drawing.Point(223, 22)
        Me.File1_lst.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.File1_lst.Name = "File1_lst"
        Me.File1_lst.Size = New System.Drawing.Size(143, 43)
        Me.File1_lst.TabIndex = 18
        Me.File1_lst.Visible = False
        '
        'auto_update_dis_chk
        '
        Me.auto_update_dis_chk.AutoSize = True
        Me.auto_update_dis_chk.Location = New System.Drawing.Point(8, 160)
        Me.auto_update_dis_chk.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.auto_update_dis_chk.Name = "auto_update_dis_chk"
        Me.auto_update_dis_chk.Size = New System.Drawing.Size(221, 17)
        Me.auto_update_dis_chk.TabIndex = 22
        Me.auto_update_dis_chk.Text = "Automatic Updates Permanently Disabled"
        Me.auto_update_dis_chk.UseVisualStyleBackColor = True
        '
        'lic_opt_lbl
        '
        Me.lic_opt_lbl.AutoSize = True
        Me.lic_opt_lbl.Location = New System.Drawing.Point(5, 144)
        Me.lic_opt_lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lic_opt_lbl.Name = "lic_opt_lbl"
        Me.lic_opt_lbl.Size = New System.Drawing.Size(86, 13)
        Me.lic_opt_lbl.TabIndex = 21
        Me.lic_opt_lbl.Text = "License Options:"
        '
        'Save_btn
        '
        Me.Save_btn.Location = New System.Drawing.Point(310, 113)
        Me.Save_btn.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(56, 22)
        Me.Save_btn.TabIndex = 20
        Me.Save_btn.Text = "Save"
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'get_btn
        '
        Me.get_btn.Location = New System.Drawing.Point(182, 113)
        Me.get_btn.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.get_btn.Name = "get_btn"
        Me.get_btn.Size = New System.Drawing.Size(61, 22)
        Me.get_btn.TabIndex = 19
        Me.get_btn.Text = "Get"
        Me.get_btn.UseVisualStyleBackColor = True
        '
        'copy_btn
        '
        Me.copy_btn.Location = New System.Drawing.Point(253, 113)
        Me.copy_btn.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.copy_btn.Name = "copy_btn"
        Me.copy_btn.Size = New System.Drawing.Size(56, 22)
        Me.copy_btn.TabIndex = 18
        Me.copy_btn.Text = "Copy"
        Me.copy_btn.UseVisualStyleBackColor = True
        '
        'hardware_id_txt
        '
        Me.hardware_id_txt.Location = New System.Drawing.Point(6, 114)
        Me.hardware_id_txt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.hardware_id_txt.Name = "hardware_id_txt"
        Me.hardware_id_txt.Size = New System.Drawing.Size(174, 20)
        Me.hardware_id_txt.TabIndex = 16
        '
        'hid_lbl
        '
        Me.hid_lbl.AutoSize = True
        Me.hid_lbl.Location = New System.Drawing.Point(6, 98)
        Me.hid_lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.hid_lbl.Name = "hid_lbl"
        Me.hid_lbl.Size = New System.Drawing.Size(70, 13)
        Me.hid_lbl.TabIndex = 17
        Me.hid_lbl.Text = "Hardware ID:"
        '
        'Orgname_txt
        '
        Me.Orgname_txt.Location = New System.Drawing.Point(6, 75)
        Me.Orgname_txt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Orgname_txt.Name = "Orgname_txt"
        Me.Orgname_txt.Size = New System.Drawing.Size(360, 20)
        Me.Orgname_txt.TabIndex = 14
        '
        'org_name_lbl
        '
        Me.org_name_lbl.AutoSize = True
        Me.org_name_lbl.Location = New System.Drawing.Point(5, 59)
        Me.org_name_lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.org_name_lbl.Name = "org_name_lbl"
        Me.org_name_lbl.Size = New System.Drawing.Size(146, 13)
        Me.org_name_lbl.TabIndex = 15
        Me.org_name_lbl.Text = "Organisation Name (optional):"
        Me.org_name_lbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Username_txt
        '
        Me.Username_txt.Location = New System.Drawing.Point(6, 38)
        Me.Username_txt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Username_txt.Name = "Username_txt"
        Me.Username_txt.Size = New System.Drawing.Size(174, 20)
        Me.Username_txt.TabIndex = 12
        '
        'user_name_lbl
        '
        Me.user_name_lbl.AutoSize = True
        Me.user_name_lbl.Location = New System.Drawing.Point(6, 22)
        Me.user_name_lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.user_name_lbl.Name = "user_name_lbl"
        Me.user_name_lbl.Size = New System.Drawing.Size(63, 13)
        Me.user_name_lbl.TabIndex = 13
        Me.user_name_lbl.Text = "User Name:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.buynow_btn)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 220)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(377, 100)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Paypal"
        '
        'buynow_btn
        '
        Me.buynow_btn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.buynow_btn.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buynow_btn.ForeColor = System.Drawing.Color.Navy
        Me.buynow_btn.Image = CType(resources.GetObject("buynow_btn.Image"), System.Drawing.Image)
        Me.buynow_btn.Location = New System.Drawing.Point(104, 27)
        Me.buynow_btn.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.buynow_btn.Name = "buynow_btn"
        Me.buynow_btn.Size = New System.Drawing.Size(174, 52)
        Me.buynow_btn.TabIndex = 5
        Me.buynow_btn.Text = "Buy Now"
        Me.buynow_btn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buynow_btn.UseVisualStyleBackColor = True
        '
        'Link_lbl
        '
        Me.Link_lbl.AutoSize = True
        Me.Link_lbl.Location = New System.Drawing.Point(20, 342)
        Me.Link_lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Link_lbl.Name = "Link_lbl"
        Me.Link_lbl.Size = New System.Drawing.Size(377, 13)
        Me.Link_lbl.TabIndex = 17
        Me.Link_lbl.TabStop = True
        Me.Link_lbl.Text = "http://www.vendor.example/Pro1.1/EN/purchase.html#MultipleLicenses"
        '
        'LicenseMgrForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 360)
        Me.Controls.Add(Me.Link_lbl)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.To_order_more_lbl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.Name = "LicenseMgrForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network Notepad License Manager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menu_file As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_install_lic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents To_order_more_lbl As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents menu_exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents get_btn As System.Windows.Forms.Button
    Friend WithEvents copy_btn As System.Windows.Forms.Button
    Friend WithEvents hardware_id_txt As System.Windows.Forms.TextBox
    Friend WithEvents hid_lbl As System.Windows.Forms.Label
    Friend WithEvents Orgname_txt As System.Windows.Forms.TextBox
    Friend WithEvents org_name_lbl As System.Windows.Forms.Label
    Friend WithEvents Username_txt As System.Windows.Forms.TextBox
    Friend WithEvents user_name_lbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents buynow_btn As System.Windows.Forms.Button
    Friend WithEvents Link_lbl As System.Windows.Forms.LinkLabel
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents menu_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents auto_update_dis_chk As System.Windows.Forms.CheckBox
    Friend WithEvents lic_opt_lbl As System.Windows.Forms.Label
    Friend WithEvents File1_lst As System.Windows.Forms.ListBox
    Friend WithEvents menu_open_folder As System.Windows.Forms.ToolStripMenuItem

End Class
