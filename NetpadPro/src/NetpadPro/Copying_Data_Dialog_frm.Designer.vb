Namespace NetpadPro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Copying_Data_Dialog_frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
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
        Me.msg_lbl = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'msg_lbl
        '
        Me.msg_lbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.msg_lbl.Location = New System.Drawing.Point(0, 0)
        Me.msg_lbl.Name = "msg_lbl"
        Me.msg_lbl.Size = New System.Drawing.Size(449, 31)
        Me.msg_lbl.TabIndex = 1
        Me.msg_lbl.Text = "Label1"
        Me.msg_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Copying_Data_Dialog_frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 31)
        Me.Controls.Add(Me.msg_lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Copying_Data_Dialog_frm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents msg_lbl As System.Windows.Forms.Label
End Class
End Namespace
