Namespace NetpadPro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dgram_properties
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
        Me.dnlabel = New System.Windows.Forms.Label
        Me.d_name_txt = New System.Windows.Forms.TextBox
        Me.Notes1 = New System.Windows.Forms.TextBox
        Me.notes2 = New System.Windows.Forms.TextBox
        Me.c_width_txt = New System.Windows.Forms.TextBox
        Me.c_height_txt = New System.Windows.Forms.TextBox
        Me.backdrop_txt = New System.Windows.Forms.TextBox
        Me.ratio_txt = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.fclabel = New System.Windows.Forms.Label
        Me.bclabel = New System.Windows.Forms.Label
        Me.glclabel = New System.Windows.Forms.Label
        Me.ltclabel = New System.Windows.Forms.Label
        Me.ftfclabel = New System.Windows.Forms.Label
        Me.ftbclabel = New System.Windows.Forms.Label
        Me.okBtn = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.n1label = New System.Windows.Forms.Label
        Me.n2label = New System.Windows.Forms.Label
        Me.cwlabel = New System.Windows.Forms.Label
        Me.chlabel = New System.Windows.Forms.Label
        Me.blabel = New System.Windows.Forms.Label
        Me.color_Btn0 = New System.Windows.Forms.Button
        Me.color_Btn4 = New System.Windows.Forms.Button
        Me.color_Btn3 = New System.Windows.Forms.Button
        Me.color_Btn2 = New System.Windows.Forms.Button
        Me.color_Btn1 = New System.Windows.Forms.Button
        Me.color_Btn5 = New System.Windows.Forms.Button
        Me.cancelbtn = New System.Windows.Forms.Button
        Me.helpbutton = New System.Windows.Forms.Button
        Me.CD1 = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.colours_grpbox = New System.Windows.Forms.GroupBox
        Me.Details = New System.Windows.Forms.GroupBox
        Me.backdrop_combo = New System.Windows.Forms.ComboBox
        Me.page_grpbox = New System.Windows.Forms.GroupBox
        Me.Print_quality_lbl = New System.Windows.Forms.Label
        Me.Print_quality_combo = New System.Windows.Forms.ComboBox
        Me.backdrop_pos_lbl = New System.Windows.Forms.Label
        Me.make_default_chk = New System.Windows.Forms.CheckBox
        Me.Ratio_lbl = New System.Windows.Forms.Label
        Me.dp_pic_box = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lock_btn1 = New System.Windows.Forms.Button
        Me.colours_grpbox.SuspendLayout()
        Me.Details.SuspendLayout()
        Me.page_grpbox.SuspendLayout()
        CType(Me.dp_pic_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dnlabel
        '
        Me.dnlabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dnlabel.Location = New System.Drawing.Point(8, 24)
        Me.dnlabel.Name = "dnlabel"
        Me.dnlabel.Size = New System.Drawing.Size(80, 17)
        Me.dnlabel.TabIndex = 13
        Me.dnlabel.Text = "design name:"
        Me.dnlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd_name_txt
        '
        Me.d_name_txt.Location = New System.Drawing.Point(88, 24)
        Me.d_name_txt.Name = "d_name_txt"
        Me.d_name_txt.Size = New System.Drawing.Size(352, 20)
        Me.d_name_txt.TabIndex = 0
        '
        'Notes1
        '
        Me.Notes1.Location = New System.Drawing.Point(88, 48)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(352, 20)
        Me.Notes1.TabIndex = 1
        '
        'notes2
        '
        Me.notes2.Location = New System.Drawing.Point(88, 72)
        Me.notes2.Name = "notes2"
        Me.notes2.Size = New System.Drawing.Size(528, 20)
        Me.notes2.TabIndex = 4
        '
        'c_width_txt
        '
        Me.c_width_txt.Location = New System.Drawing.Point(280, 296)
        Me.c_width_txt.Name = "c_width_txt"
        Me.c_width_txt.Size = New System.Drawing.Size(48, 20)
        Me.c_width_txt.TabIndex = 6
        Me.c_width_txt.Text = "500"
        '
        'c_height_txt
        '
        Me.c_height_txt.Location = New System.Drawing.Point(280, 264)
        Me.c_height_txt.Name = "c_height_txt"
        Me.c_height_txt.Size = New System.Drawing.Size(48, 20)
        Me.c_height_txt.TabIndex = 5
        Me.c_height_txt.Text = "500"
        '
        'backdrop_txt
        '
        Me.backdrop_txt.Location = New System.Drawing.Point(88, 224)
        Me.backdrop_txt.Name = "backdrop_txt"
        Me.backdrop_txt.Size = New System.Drawing.Size(408, 20)
        Me.backdrop_txt.TabIndex = 3
        '
        'ratio_txt
        '
        Me.ratio_txt.Location = New System.Drawing.Point(393, 296)
        Me.ratio_txt.Name = "ratio_txt"
        Me.ratio_txt.Size = New System.Drawing.Size(88, 20)
        Me.ratio_txt.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(456, 312)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 0
        '
        'fclabel
        '
        Me.fclabel.Location = New System.Drawing.Point(8, 24)
        Me.fclabel.Name = "fclabel"
        Me.fclabel.Size = New System.Drawing.Size(72, 16)
        Me.fclabel.TabIndex = 2
        Me.fclabel.Text = "Font colour"
        '
        'bclabel
        '
        Me.bclabel.Location = New System.Drawing.Point(88, 24)
        Me.bclabel.Name = "bclabel"
        Me.bclabel.Size = New System.Drawing.Size(96, 16)
        Me.bclabel.TabIndex = 3
        Me.bclabel.Text = "Background colour"
        '
        'glclabel
        '
        Me.glclabel.Location = New System.Drawing.Point(288, 24)
        Me.glclabel.Name = "glclabel"
        Me.glclabel.Size = New System.Drawing.Size(88, 16)
        Me.glclabel.TabIndex = 6
        Me.glclabel.Text = "grid line colour"
        '
        'ltclabel
        '
        Me.ltclabel.Location = New System.Drawing.Point(200, 24)
        Me.ltclabel.Name = "ltclabel"
        Me.ltclabel.Size = New System.Drawing.Size(80, 16)
        Me.ltclabel.TabIndex = 7
        Me.ltclabel.Text = "lifeline colour"
        '
        'ftfclabel
        '
        Me.ftfclabel.Location = New System.Drawing.Point(8, 24)
        Me.ftfclabel.Name = "ftfclabel"
        Me.ftfclabel.Size = New System.Drawing.Size(80, 16)
        Me.ftfclabel.TabIndex = 14
        Me.ftfclabel.Text = "form title font"
        '
        'ftbclabel
        '
        Me.ftbclabel.Location = New System.Drawing.Point(88, 24)
        Me.ftbclabel.Name = "ftbclabel"
        Me.ftbclabel.Size = New System.Drawing.Size(120, 16)
        Me.ftbclabel.TabIndex = 15
        Me.ftbclabel.Text = "form title background"
        '
        'okBtn
        '
        Me.okBtn.Location = New System.Drawing.Point(584, 464)
        Me.okBtn.Name = "okBtn"
        Me.okBtn.Size = New System.Drawing.Size(72, 24)
        Me.okBtn.TabIndex = 13
        Me.okBtn.Text = "save"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(496, 464)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 24)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "cancel"
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(352, 464)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 24)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "apply"
        Me.Button6.Visible = False
        '
        'n1label
        '
        Me.n1label.Location = New System.Drawing.Point(8, 48)
        Me.n1label.Name = "n1label"
        Me.n1label.Size = New System.Drawing.Size(80, 16)
        Me.n1label.TabIndex = 17
        Me.n1label.Text = "notes 1"
        Me.n1label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'n2label
        '
        Me.n2label.Location = New System.Drawing.Point(8, 72)
        Me.n2label.Name = "n2label"
        Me.n2label.Size = New System.Drawing.Size(80, 16)
        Me.n2label.TabIndex = 18
        Me.n2label.Text = "notes 2"
        Me.n2label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cwlabel
        '
        Me.cwlabel.Location = New System.Drawing.Point(216, 296)
        Me.cwlabel.Name = "cwlabel"
        Me.cwlabel.Size = New System.Drawing.Size(56, 16)
        Me.cwlabel.TabIndex = 19
        Me.cwlabel.Text = "width"
        Me.cwlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chlabel
        '
        Me.chlabel.Location = New System.Drawing.Point(216, 264)
        Me.chlabel.Name = "chlabel"
        Me.chlabel.Size = New System.Drawing.Size(56, 16)
        Me.chlabel.TabIndex = 20
        Me.chlabel.Text = "height"
        Me.chlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'blabel
        '
        Me.blabel.Location = New System.Drawing.Point(8, 224)
        Me.blabel.Name = "blabel"
        Me.blabel.Size = New System.Drawing.Size(80, 16)
        Me.blabel.TabIndex = 36
        Me.blabel.Text = "backdrop"
        Me.blabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'color_Btn0
        '
        Me.color_Btn0.BackColor = System.Drawing.Color.Blue
        Me.color_Btn0.Location = New System.Drawing.Point(8, 40)
        Me.color_Btn0.Name = "color_Btn0"
        Me.color_Btn0.Size = New System.Drawing.Size(24, 24)
        Me.color_Btn0.TabIndex = 0
        '
        'color_Btn4
        '
        Me.color_Btn4.BackColor = System.Drawing.Color.Moccasin
        Me.color_Btn4.Location = New System.Drawing.Point(200, 40)
        Me.color_Btn4.Name = "color_Btn4"
        Me.color_Btn4.Size = New System.Drawing.Size(24, 24)
        Me.color_Btn4.TabIndex = 4
        '
        'color_Btn3
        '
        Me.color_Btn3.BackColor = System.Drawing.Color.Plum
        Me.color_Btn3.Location = New System.Drawing.Point(168, 40)
        Me.color_Btn3.Name = "color_Btn3"
        Me.color_Btn3.Size = New System.Drawing.Size(24, 24)
        Me.color_Btn3.TabIndex = 3
        '
        'color_Btn2
        '
        Me.color_Btn2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.color_Btn2.Location = New System.Drawing.Point(136, 40)
        Me.color_Btn2.Name = "color_Btn2"
        Me.color_Btn2.Size = New System.Drawing.Size(24, 24)
        Me.color_Btn2.TabIndex = 2
        '
        'color_Btn1
        '
        Me.color_Btn1.BackColor = System.Drawing.Color.Aquamarine
        Me.color_Btn1.Location = New System.Drawing.Point(104, 40)
        Me.color_Btn1.Name = "color_Btn1"
        Me.color_Btn1.Size = New System.Drawing.Size(24, 24)
        Me.color_Btn1.TabIndex = 1
        '
        'color_Btn5
        '
        Me.color_Btn5.BackColor = System.Drawing.Color.Black
        Me.color_Btn5.Location = New System.Drawing.Point(296, 40)
        Me.color_Btn5.Name = "color_Btn5"
        Me.color_Btn5.Size = New System.Drawing.Size(24, 24)
        Me.color_Btn5.TabIndex = 5
        '
        'cancelbtn
        '
        Me.cancelbtn.Location = New System.Drawing.Point(400, 464)
        Me.cancelbtn.Name = "cancelbtn"
        Me.cancelbtn.Size = New System.Drawing.Size(72, 24)
        Me.cancelbtn.TabIndex = 14
        Me.cancelbtn.Text = "cancel"
        '
        'helpbutton
        '
        Me.helpbutton.Enabled = False
        Me.helpbutton.Location = New System.Drawing.Point(304, 464)
        Me.helpbutton.Name = "helpbutton"
        Me.helpbutton.Size = New System.Drawing.Size(32, 20)
        Me.helpbutton.TabIndex = 17
        Me.helpbutton.Text = "help"
        '
        'CD1
        '
        '
        'ColorDialog1
        '
        Me.ColorDialog1.CustomColors = New Integer() {0, 16777215, 0, 8388608, 14342874, 12573131, 11581150, 0, 8421616}
        '
        'colours_grpbox
        '
        Me.colours_grpbox.Controls.Add(Me.color_Btn5)
        Me.colours_grpbox.Controls.Add(Me.color_Btn1)
        Me.colours_grpbox.Controls.Add(Me.color_Btn2)
        Me.colours_grpbox.Controls.Add(Me.color_Btn3)
        Me.colours_grpbox.Controls.Add(Me.color_Btn4)
        Me.colours_grpbox.Controls.Add(Me.color_Btn0)
        Me.colours_grpbox.Controls.Add(Me.dnlabel)
        Me.colours_grpbox.Controls.Add(Me.d_name_txt)
        Me.colours_grpbox.Controls.Add(Me.Notes1)
        Me.colours_grpbox.Controls.Add(Me.n2label)
        Me.colours_grpbox.Controls.Add(Me.n1label)
        Me.colours_grpbox.Controls.Add(Me.notes2)
        Me.colours_grpbox.Location = New System.Drawing.Point(256, 8)
        Me.colours_grpbox.Name = "colours_grpbox"
        Me.colours_grpbox.Size = New System.Drawing.Size(656, 112)
        Me.colours_grpbox.TabIndex = 37
        Me.colours_grpbox.TabStop = False
        Me.colours_grpbox.Text = " colours :"
        '
        'Details
        '
        Me.Details.Controls.Add(Me.PictureBox1)
        Me.Details.Controls.Add(Me.dp_pic_box)
        Me.Details.Controls.Add(Me.Ratio_lbl)
        Me.Details.Controls.Add(Me.make_default_chk)
        Me.Details.Controls.Add(Me.backdrop_pos_lbl)
        Me.Details.Controls.Add(Me.backdrop_combo)
        Me.Details.Controls.Add(Me.page_grpbox)
        Me.Details.Controls.Add(Me.backdrop_txt)
        Me.Details.Controls.Add(Me.blabel)
        Me.Details.Controls.Add(Me.chlabel)
        Me.Details.Controls.Add(Me.cwlabel)
        Me.Details.Controls.Add(Me.c_height_txt)
        Me.Details.Controls.Add(Me.c_width_txt)
        Me.Details.Controls.Add(Me.ratio_txt)
        Me.Details.Location = New System.Drawing.Point(256, 128)
        Me.Details.Name = "Details"
        Me.Details.Size = New System.Drawing.Size(656, 328)
        Me.Details.TabIndex = 38
        Me.Details.TabStop = False
        Me.Details.Text = " details :"
        '
        'backdrop_combo
        '
        Me.backdrop_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.backdrop_combo.Items.AddRange(New Object() {"colour", "tile background", "stretch background", "clip background"})
        Me.backdrop_combo.Location = New System.Drawing.Point(88, 192)
        Me.backdrop_combo.Name = "backdrop_combo"
        Me.backdrop_combo.Size = New System.Drawing.Size(408, 21)
        Me.backdrop_combo.TabIndex = 37
        '
        'page_grpbox
        '
        Me.page_grpbox.Controls.Add(Me.Print_quality_combo)
        Me.page_grpbox.Controls.Add(Me.Print_quality_lbl)
        Me.page_grpbox.Location = New System.Drawing.Point(8, 152)
        Me.page_grpbox.Name = "page_grpbox"
        Me.page_grpbox.Size = New System.Drawing.Size(640, 56)
        Me.page_grpbox.TabIndex = 0
        Me.page_grpbox.TabStop = False
        Me.page_grpbox.Text = "page"
        '
        'Print_quality_lbl
        '
        Me.Print_quality_lbl.Location = New System.Drawing.Point(8, 24)
        Me.Print_quality_lbl.Name = "Print_quality_lbl"
        Me.Print_quality_lbl.Size = New System.Drawing.Size(88, 16)
        Me.Print_quality_lbl.TabIndex = 39
        Me.Print_quality_lbl.Text = "printed quality"
        '
        'Print_quality_combo
        '
        Me.Print_quality_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Print_quality_combo.Items.AddRange(New Object() {"draft", "good", "best"})
        Me.Print_quality_combo.Location = New System.Drawing.Point(104, 24)
        Me.Print_quality_combo.Name = "Print_quality_combo"
        Me.Print_quality_combo.Size = New System.Drawing.Size(392, 21)
        Me.Print_quality_combo.TabIndex = 40
        '
        'backdrop_pos_lbl
        '
        Me.backdrop_pos_lbl.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backdrop_pos_lbl.Location = New System.Drawing.Point(8, 192)
        Me.backdrop_pos_lbl.Name = "backdrop_pos_lbl"
        Me.backdrop_pos_lbl.Size = New System.Drawing.Size(80, 16)
        Me.backdrop_pos_lbl.TabIndex = 42
        Me.backdrop_pos_lbl.Text = "position"
        Me.backdrop_pos_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'make_default_chk
        '
        Me.make_default_chk.Checked = True
        Me.make_default_chk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.make_default_chk.Location = New System.Drawing.Point(8, 256)
        Me.make_default_chk.Name = "make_default_chk"
        Me.make_default_chk.Size = New System.Drawing.Size(208, 24)
        Me.make_default_chk.TabIndex = 43
        Me.make_default_chk.Text = "make these default settings"
        Me.make_default_chk.Visible = False
        Me.make_default_chk.Checked = My.MySettings.Default.make_default_settings
        '
        'Ratio_lbl
        '
        Me.Ratio_lbl.Location = New System.Drawing.Point(336, 296)
        Me.Ratio_lbl.Name = "Ratio_lbl"
        Me.Ratio_lbl.Size = New System.Drawing.Size(56, 16)
        Me.Ratio_lbl.TabIndex = 44
        Me.Ratio_lbl.Text = "ratio"
        Me.Ratio_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dp_pic_box
        '
        Me.dp_pic_box.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(528, 224)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 32)
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'lock_btn1
        '
        Me.lock_btn1.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lock_btn1.Location = New System.Drawing.Point(88, 464)
        Me.lock_btn1.Name = "lock_btn1"
        Me.lock_btn1.Size = New System.Drawing.Size(208, 24)
        Me.lock_btn1.TabIndex = 39
        Me.lock_btn1.Text = "set as default"
        '
        'dgram_properties
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(922, 491)
        Me.Controls.Add(Me.lock_btn1)
        Me.Controls.Add(Me.okBtn)
        Me.Controls.Add(Me.cancelbtn)
        Me.Controls.Add(Me.helpbutton)
        Me.Controls.Add(Me.colours_grpbox)
        Me.Controls.Add(Me.Details)
        Me.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dgram_properties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "preferences ::"
        Me.colours_grpbox.ResumeLayout(False)
        Me.colours_grpbox.PerformLayout()
        Me.Details.ResumeLayout(False)
        Me.Details.PerformLayout()
        Me.page_grpbox.ResumeLayout(False)
        CType(Me.dp_pic_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dnlabel As System.Windows.Forms.Label
    Friend WithEvents d_name_txt As System.Windows.Forms.TextBox
    Friend WithEvents Notes1 As System.Windows.Forms.TextBox
    Friend WithEvents notes2 As System.Windows.Forms.TextBox
    Friend WithEvents c_width_txt As System.Windows.Forms.TextBox
    Friend WithEvents c_height_txt As System.Windows.Forms.TextBox
    Friend WithEvents backdrop_txt As System.Windows.Forms.TextBox
    Friend WithEvents ratio_txt As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents fclabel As System.Windows.Forms.Label
    Friend WithEvents bclabel As System.Windows.Forms.Label
    Friend WithEvents glclabel As System.Windows.Forms.Label
    Friend WithEvents ltclabel As System.Windows.Forms.Label
    Friend WithEvents ftfclabel As System.Windows.Forms.Label
    Friend WithEvents ftbclabel As System.Windows.Forms.Label
    Friend WithEvents okBtn As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents n1label As System.Windows.Forms.Label
    Friend WithEvents n2label As System.Windows.Forms.Label
    Friend WithEvents cwlabel As System.Windows.Forms.Label
    Friend WithEvents chlabel As System.Windows.Forms.Label
    Friend WithEvents blabel As System.Windows.Forms.Label
    Friend WithEvents color_Btn0 As System.Windows.Forms.Button
    Friend WithEvents color_Btn4 As System.Windows.Forms.Button
    Friend WithEvents color_Btn3 As System.Windows.Forms.Button
    Friend WithEvents color_Btn2 As System.Windows.Forms.Button
    Friend WithEvents color_Btn1 As System.Windows.Forms.Button
    Friend WithEvents color_Btn5 As System.Windows.Forms.Button
    Friend WithEvents cancelbtn As System.Windows.Forms.Button
    Friend WithEvents helpbutton As System.Windows.Forms.Button
    Friend WithEvents CD1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents colours_grpbox As System.Windows.Forms.GroupBox
    Friend WithEvents Details As System.Windows.Forms.GroupBox
    Friend WithEvents backdrop_combo As System.Windows.Forms.ComboBox
    Friend WithEvents page_grpbox As System.Windows.Forms.GroupBox
    Friend WithEvents Print_quality_lbl As System.Windows.Forms.Label
    Friend WithEvents Print_quality_combo As System.Windows.Forms.ComboBox
    Friend WithEvents backdrop_pos_lbl As System.Windows.Forms.Label
    Friend WithEvents make_default_chk As System.Windows.Forms.CheckBox
    Friend WithEvents Ratio_lbl As System.Windows.Forms.Label
    Friend WithEvents dp_pic_box As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents lock_btn1 As System.Windows.Forms.Button
End Class
End Namespace
