' Windows Forms class that keeps private state fields and binds event handlers, through Handles
' clauses, to its controls and to its own Paint event. Each handler body is empty, so none of
' these events changes the fields or the dialog.
Namespace NetpadPro
Partial Public Class prop_dialogue

	Private ionumber As String
	Private DoPanelRedraw As Integer
	Private ObjXMidD As Long
	Private ObjYMidD As Long
	Private deppt_x As Long
	Private deppt_y As Long
	Private TransformToolD As Integer
	Private HypCursorD As Integer
	Private LinkHappenedD As Boolean
	Private BXD As Integer

	Private Sub Draw_groupbox_Enter(ByVal sender As System.Object, ByVal e As EventArgs) Handles Draw_groupbox.Enter

	End Sub

	Private Sub toolset_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles toolset_combo.SelectedIndexChanged

	End Sub

	Private Sub tool_text_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles tool_text.TextChanged

	End Sub

	Private Sub link_chk_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles link_chk.CheckedChanged

	End Sub

	''' <summary>
	''' With no Handles clause, this runs only if it is attached to an event through AddHandler. The
	''' same holds for Dialog_Event2 through Dialog_Event6.
	''' </summary>
	Private Sub Dialog_Event1(ByVal sender As System.Object, ByVal e As EventArgs)

	End Sub

	''' <summary>
	''' Handles MyBase.Paint, so this runs on each repaint of the dialog itself rather than of a
	''' child control.
	''' </summary>
	Private Sub locating_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

	End Sub

	Private Sub BKGND_CHK_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles bkgnd_chk.CheckedChanged

	End Sub

	Private Sub var1_btn_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles var1_btn.Click

	End Sub

	Private Sub var2_btn_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles var2_btn.Click

	End Sub

	Private Sub yscale_text_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles yscale_text.TextChanged

	End Sub

	Private Sub layer_lbl_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles layer_lbl.Click

	End Sub

	''' <summary>
	''' Despite its name, this is the TextChanged handler for name_text. It is raised on every edit
	''' to that box, including code that assigns its Text.
	''' </summary>
	Private Sub ObjSetGen_Name(ByVal sender As System.Object, ByVal e As EventArgs) Handles name_text.TextChanged

	End Sub

	Private Sub rotate_text_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles rotate_text.TextChanged

	End Sub

	Private Sub Dialog_Event2(ByVal sender As System.Object, ByVal e As EventArgs)

	End Sub

	Private Sub Dialog_Event3(ByVal sender As System.Object, ByVal e As EventArgs)

	End Sub

	Private Sub Dialog_Event4(ByVal sender As System.Object, ByVal e As EventArgs)

	End Sub

	Private Sub Dialog_Event5(ByVal sender As System.Object, ByVal e As EventArgs)

	End Sub

	Private Sub Dialog_Event6(ByVal sender As System.Object, ByVal e As EventArgs)

	End Sub

End Class
End Namespace
