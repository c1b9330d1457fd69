Namespace NetpadPro
Partial Public Class dgram_properties
    Private PS As page_setting

    ''' <summary>
    ''' Preview bitmap shared by both picture boxes; kept apart from the one cached in PS.
    ''' </summary>
    Public dp_bitmap As Bitmap
    Public dp_graphics As Graphics

#Region " routines for treeview dgram Form "
    Private Sub Try_font_dialog(ByVal a As Object, ByVal b As System.EventArgs)
        ' no different from treeview properties control
    End Sub

    Private Sub t_manager_change_fc(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub content_change_fc(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub locked_change(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub locked_change_fc(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub t_manager_change_bc(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub content_change_bc(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub t_manager_change_lic(ByVal a As Object, ByVal b As System.EventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub t_manager_change_ftic(ByVal a As Object, ByVal b As System.EventArgs)
        ' no different from treeview properties control
    End Sub

    Private Sub content_change_ltc(ByVal a As Object, ByVal b As System.EventArgs)
        ' no different from treeview properties control
    End Sub

    Private Sub content_change_ftbc(ByVal a As Object, ByVal b As System.EventArgs)
        ' no different from treeview properties control
    End Sub

    Private Sub d_name_keypress(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventArgs)

        ' no different from treeview properties control
    End Sub

    Private Sub d_name_enter(ByVal a As Object, ByVal b As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub textbox_keypress(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventArgs) Handles backdrop_txt.KeyPress

        ' Shared by several text boxes; only backdrop_txt, and only while enabled, loads an image.
        If backdrop_txt.Enabled And backdrop_txt Is a Then

            If b.KeyChar = ChrW(Keys.Enter) Then

                Try
                    ' Nothing is loaded until a backdrop position is chosen.
                    If backdrop_combo.SelectedIndex <> -1 Then

                        ' The bitmaps of an earlier Enter are released once the new ones are shown.
                        Dim old_bitmaps() As Bitmap = {PS.dgram_background_backdropbmp, dp_bitmap}
                        ' want to cache this as part of page styles
                        PS.dgram_background_backdropbmp = New Bitmap(backdrop_txt.Text)
                        ' The path is stored only after the bitmap constructor succeeds, so a bad
                        ' path leaves it unchanged.
                        PS.dgram_background_backdrop = backdrop_txt.Text

                        ' can be picture, when saved tile, stretched ,cliped
                        dp_bitmap = New Bitmap(backdrop_txt.Text)

                        dp_pic_box.BackgroundImage = dp_bitmap

                        dp_pic_box.BackgroundImageLayout = PS.dgram_background_display_mode


                        PictureBox1.BackgroundImage = dp_bitmap

                        PictureBox1.BackgroundImageLayout = PS.dgram_background_display_mode
                        For Each old_bitmap In old_bitmaps
                            If old_bitmap IsNot Nothing Then old_bitmap.Dispose()
                        Next

                        dp_pic_box.Refresh()

                    End If
                Catch

                    ' Any load failure, such as a missing file or a non-image file, ends here.
                    MessageBox.Show("failed to load image", "background", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            End If
        End If
    End Sub

    Private Sub backdrop_txt_fcc(ByVal a As Object, ByVal b As System.EventArgs)
        ' same io treeview properties
    End Sub

    Private Sub backdrop_txt_enter(ByVal a As Object, ByVal b As System.ComponentModel.CancelEventArgs)

        'same io treeview properties
    End Sub


#End Region

    ''' <summary>
    ''' Puts the stored page ratio back into ratio_txt when the typed ratio is outside 0.2 to 5;
    ''' does nothing while ratio_txt is disabled.
    ''' </summary>
    Public Sub validate_width_and_height() Handles ratio_txt.Leave

        Dim d As Single

        If ratio_txt.Enabled = True Then
            ' A failed parse leaves d at 0, so text that is not a number fails the range check
            ' below and is reset.
            Single.TryParse(ratio_txt.Text, d)

            ' Both bounds are exclusive: 0.2 and 5 are reset too, while 0.25 or 4.9 are kept.
            If (d > 0.2F And d < 5) = False Then

                ratio_txt.Text = PS.dgram_page_area_ratio.ToString

            End If
        End If
    End Sub


    Private Sub textbox_enter(ByVal a As Object, ByVal b As System.EventArgs)
        ' make sure that ratio is not calculated unless necessary

        'samle io treeview function
    End Sub

    Private Sub bd_combo(ByVal a As Object, ByVal b As System.EventArgs)

        'same  io  treeview
    End Sub

    Public Sub draw_example()
        ' draws a picture based upon the dgram page choose

        'same io treeview function
    End Sub



    ' doubledbuffered to prevent flicker 
    Private Sub picbox_paint(ByVal a As Object, ByVal b As System.EventArgs)

        ' same io treeview function

    End Sub


End Class
End Namespace
