Namespace NetpadPro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebugForm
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
        Me.list = New System.Windows.Forms.ListBox
        Me.clear_btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'list
        '
        Me.list.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list.HorizontalScrollbar = True
        Me.list.Location = New System.Drawing.Point(0, 0)
        Me.list.Name = "list"
        Me.list.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.list.Size = New System.Drawing.Size(434, 186)
        Me.list.TabIndex = 0
        '
        'clear_btn
        '
        Me.clear_btn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clear_btn.Location = New System.Drawing.Point(344, 192)
        Me.clear_btn.Name = "clear_btn"
        Me.clear_btn.Size = New System.Drawing.Size(77, 23)
        Me.clear_btn.TabIndex = 1
        Me.clear_btn.Text = "Clear"
        '
        'DebugForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 226)
        Me.Controls.Add(Me.list)
        Me.Controls.Add(Me.clear_btn)
        Me.KeyPreview = True
        Me.Name = "DebugForm"
        Me.Text = "Debug Log"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents list As System.Windows.Forms.ListBox
    Friend WithEvents clear_btn As System.Windows.Forms.Button
End Class
End Namespace
