Namespace NetpadPro
Partial Public Class Canvas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Separators only divide groups of toolbar or menu items visually and take no input, so their
    ''' WithEvents declaration matters only if some handler names one of them in a Handles clause.
    ''' </summary>
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' HandleHelpClick binds to this field's Click through its Handles clause. Opening the Debug
    ''' Log therefore depends on the field holding the item that InitializeComponent creates and
    ''' adds under the Help menu; assigning another item moves that binding to the new one.
    ''' </summary>
    Friend WithEvents DebugLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared WithEvents so any handler bound with a Handles clause on this field follows
    ''' whichever PrintDocument is assigned to it. Assigning a new instance unhooks the old one, and
    ''' assigning Nothing unhooks all of them.
    ''' </summary>
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The field has the same name as its type. Inside this class, the bare name message_build
    ''' refers to the field, so reach shared members of the type through its full name.
    ''' </summary>
    Private WithEvents message_build As message_build

    ''' <summary>
    ''' Every window message for the form passes through this override before the form's own
    ''' processing, and each one is forwarded unchanged, so the form behaves as if the override were
    ''' absent. Any message handling added here has to keep the base call, or painting, input and
    ''' closing stop working.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' m is passed ByRef so the base processing can set m.Result, which becomes the reply
        ' returned to Windows for that message.
        MyBase.WndProc(m)
    End Sub

    Private Sub ApplyTitleText(ByVal title As String)
    End Sub

    Public Sub identify_objects_from_node(ByVal node_id As Integer)
    End Sub

    Public Sub identify_objects_for_all_nodes()
    End Sub

    Public Sub draw_overlay_for_node(ByVal node_id As Integer, ByVal refresh As Boolean)
    End Sub

    Public Sub draw_overlay_for_all_nodes(ByVal refresh As Boolean)
    End Sub

    Public Sub build_draw_order()
    End Sub

    Public Sub prepare_all_objects()
    End Sub

    Public Sub recursive_prepare_sub_objects(ByVal index As Integer, ByVal do_labels As Boolean)
    End Sub

    Public Sub prepare_all_labels()
    End Sub

    Public Sub read_ini()
    End Sub

    Private Sub ResetPageState()
    End Sub

    Public Sub read_ini_page_defaults()
    End Sub

    ''' <summary>
    ''' Assigning to the function name sets the return value without leaving the function.
    ''' </summary>
    Public Function exit_nicely() As Boolean
        ' Nothing after this line changes the value, so exit_nicely always returns True.
        exit_nicely = True
    End Function

    Public Sub sync_frametop_to_scrollbar()
    End Sub

    Public Sub sync_frameleft_to_scrollbar()
    End Sub

    Private Sub HandleActivated(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub populate_file1(ByVal path As String, ByVal pathpattern As String)
    End Sub

    Private Sub HandleResize(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleKeyDownShortcut(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Public Sub convert_label_compass_to_xy(ByVal label_no As Integer)
    End Sub

    Private Sub HandleKeyUpShortcut(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub HandleKeyPressed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub HandleFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub HandleKeyDownNavigation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Public Sub update_autoalign_links(ByVal compensate_shifted_link As Integer, ByVal enable_undo_redo As Boolean)
    End Sub

    Public Sub align_node(ByVal node_2b_moved As Integer, ByVal new_x As Integer, ByVal new_y As Integer, ByVal compensate_shift_in_x As Integer, ByVal compensate_shift_in_y As Integer, ByVal enable_undo_redo As Boolean)
    End Sub

    Public Sub align_termination(ByVal link As Integer, ByVal obj1_or_2 As Integer, ByVal object_no As Integer, ByVal x As Integer, ByVal y As Integer, ByVal add_node As Boolean, ByVal enable_undo_redo As Boolean)
    End Sub

    Public Sub add_link_node(ByVal x As Integer, ByVal y As Integer, ByVal link As Integer, ByVal obj1_or_2 As Integer, ByVal enable_undo_redo As Boolean)
    End Sub

    Public Sub align_link(ByVal link As Integer, ByVal refresh As Boolean)
    End Sub

    Public Sub rename_diagram()
    End Sub

    Public Function Title_Less_Pageno(ByVal title As String) As String
    End Function

    Public Sub Set_Page_Tab_Text(ByVal tmp_doc As Integer, ByVal title As String, ByVal page As Integer, ByVal add_pages As Boolean)
    End Sub

    Private Sub HandleShown(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleUnhandledException(ByVal sender As System.Object, ByVal e As System.UnhandledExceptionEventArgs)
    End Sub

    Private Sub HandleThreadException(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
    End Sub

    Private Sub ReportException(ByVal inputException As Exception)
    End Sub

    Private Sub HandleDeactivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Function TabsToSpaces(ByVal source As String, ByVal tabSize As Integer) As String
    End Function

    Private Sub HandleMouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Public Function count_selected_primary() As Integer
    End Function

    Public Function angle_from_origin(ByVal x As Long, ByVal y As Long, ByVal centrex As Integer, ByVal centrey As Integer) As Double
    End Function

    Private Sub HandleMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Function ResolveLayer(ByVal value As Integer) As Integer
    End Function

    Private Function ResolveCompass(ByVal value As Integer) As Integer
    End Function

    Private Sub HandleMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub ClearSelectionState()
    End Sub

    Private Sub ApplyOffset(ByVal dx As Integer, ByVal dy As Integer, ByVal redraw As Boolean)
    End Sub

    ''' <summary>
    ''' Bound by Handles to the Options item's Click. ShowDialog with this form as owner makes the
    ''' preferences form modal, so the canvas waits until it closes. A form shown with ShowDialog is
    ''' only hidden when it closes, so Using is what disposes it afterwards.
    ''' </summary>
    Private Sub HandleMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsMenuItem.Click
        Using preferences As New Preferences.PreferencesForm
            preferences.ShowDialog(Me)
        End Using
    End Sub

    Private Sub HandleToolStripItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub HandleMenuOpen(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleZoomChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleCanvasPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub HandleTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleScrollChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleCanvasRelease(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub HandleCanvasDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub HandleCanvasHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub HandlePaintCanvas(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub HandleResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub get_language_table_id()
    End Sub

    Public Sub activate_outlines_4_dragdrop(ByVal x As Integer, ByVal y As Integer)
    End Sub

    Public Sub draw_outlines(ByVal x As Integer, ByVal y As Integer)
    End Sub

    Public Sub paste(ByVal x As Integer, ByVal y As Integer, ByVal increment_undo_redo As Boolean, ByVal refresh As Boolean, ByVal forced_layer As Integer, ByVal pasted_onto_script As Integer)
    End Sub

#Region " Script Commands & Indicators  *******************************************"
    ''' <summary>
    ''' The result is set here and never changed, so script_align returns True whatever objects or
    ''' physical flags it is given.
    ''' </summary>
    Public Function script_align(ByVal stationary_object As Integer, ByVal moving_object As Integer, ByVal stationary_physical As Boolean, ByVal moving_physical As Boolean) As Boolean
        script_align = True
    End Function

    Public Sub build_all_subordinates()
    End Sub

    Public Function label_scan(ByVal source_text As String) As String

    End Function

    Public Function object_scan(ByVal source_text As String, ByVal not_found_action As Integer) As String

    End Function

#End Region

    Private Sub HandleSelectionChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandlePaintOverlay(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Public Sub gen_process_mode()
    End Sub

    Public Sub toggle_paste_mode()
    End Sub

    Public Sub toggle_text_mode()
    End Sub

    Public Sub toggle_link_mode()
    End Sub

    Public Sub switch_on_link_mode()
    End Sub

    Public Sub activate_outlines()
    End Sub

    Private Sub HandleToolbarClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleLinkClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleTextClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' One handler serves three File menu items, told apart by comparing sender by reference with
    ''' each field in turn. A sender that matches neither of the first two fields falls through to
    ''' the exit branch, which among the bound items means the Exit item.
    ''' </summary>
    Private Sub HandleFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiagramPropertiesMenuItem.Click, LicenseManagerMenuItem.Click, ExitMenuItem.Click
        If sender Is DiagramPropertiesMenuItem Then
            ' Same pattern as the preferences dialog: modal with this form as owner, and disposed
            ' by Using once ShowDialog returns, whatever button closed it.
            Using properties As New dgram_properties
                properties.ShowDialog(Me)
            End Using
        ElseIf sender Is LicenseManagerMenuItem Then
            ' The License Manager ends its own process and installs into its own folder, so it runs
            ' as its own program from this program's folder.
            Shell(ControlChars.Quote & System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NNLicMan.exe") & ControlChars.Quote, AppWinStyle.NormalFocus)
        ElseIf exit_nicely() Then
            ' Close raises FormClosing before the form goes away, so a handler there can still
            ' cancel the exit. Because exit_nicely always returns True, the Exit item always
            ' reaches this call.
            Me.Close()
        End If
    End Sub

    Public Sub file_new()

    End Sub

    Public Sub draw_grid_lines2(ByVal saved_spacing As Integer, ByVal tmpcolor As Integer)
    End Sub

    Public Sub draw_backdrop()
    End Sub

    Public Sub frame1_clear_and_refresh(ByVal update As Boolean)
    End Sub

    Public Sub select_all_objects()
    End Sub

    Public Sub unselect_all_items(ByVal refresh As Boolean)
    End Sub

    Public Sub process_selection_dependent_options()
    End Sub

    Public Sub process_current_text()
    End Sub

    Public Sub update_label_dbase(ByVal source_text As String)
    End Sub

    Public Sub switch_off_text_mode()
    End Sub

    Public Sub switch_off_textentrybox()
    End Sub

    Public Sub set_current_dgramlabelattrib(ByVal tmpint As Integer)
    End Sub

    Public Sub set_textentryboxattrib()
    End Sub

    Public Sub initialise_undo_redo()
    End Sub

    Public Sub go_Undo(ByVal tmp_pointer As Integer)
    End Sub

    Public Sub go_Redo(ByVal tmp_pointer As Integer)
    End Sub

    Public Sub save_settings()
    End Sub

    Public Sub add_to_recent_list(ByVal file As String)
    End Sub

    Private Sub ClearRecentList()
    End Sub

    Public Function truncate(ByRef f As String, ByVal length As Integer) As String
    End Function

    Private Sub HandleRecentClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub build_link_styles_menu()
    End Sub

    Public Sub build_text_styles_menu()
    End Sub

    Public Sub build_link_layer_menu(ByVal current_layer As Integer)
    End Sub

    Public Sub build_label_layer_menu(ByVal current_layer As Integer)
    End Sub

    Public Sub build_object_layer_menu(ByVal current_layer As Integer)
    End Sub

    Public Sub build_label_position_menu(ByVal compass As Integer)
    End Sub

    Private Sub HandlePositionClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleLayerClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleStyleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleHelpClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugLogMenuItem.Click
        ' Show is modeless, so the canvas stays usable while the log window is open.
        ' My.Forms.DebugForm is the default instance: it is created on first use and created
        ' afresh after it has been closed and disposed, so repeated clicks reuse one window while
        ' it is open.
        My.Forms.DebugForm.Show()
    End Sub

    Private Sub HandleAboutClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub InitialiseMenus()
    End Sub

    Private Sub RefreshMenus()
    End Sub

    Private Sub HandleDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub delete_items()
    End Sub

    Public Sub dump_selection_table()
    End Sub

    Public Sub rebuild_selection_table(ByVal frame1_refresh As Boolean)
    End Sub

    Public Sub toggle_select(ByVal tmp_index As Integer, ByVal [type] As Short, ByVal bits As Byte)
    End Sub

    Public Sub set_selection_bits_recursive(ByVal tmp_index As Integer, ByVal [type] As Short, ByVal set_reset As Boolean, ByVal bits As Byte, ByVal secondary_bits As Byte)
    End Sub

    Public Sub set_selection_false(ByVal tmp_index As Integer, ByVal bits As Integer, ByVal do_subordinates As Boolean)
    End Sub

    Public Sub set_highlight(ByVal item_index As Integer, ByVal [type] As Integer, ByVal selection_index As Integer)
    End Sub

    Public Sub deactivate_outlines(ByVal frame1_refresh As Boolean)
    End Sub

    Public Sub remove_item_from_sel_list(ByVal zobject As Integer, ByVal [type] As Short)
    End Sub

    Public Sub restore_selections(ByVal frame1_refresh As Boolean)
    End Sub

    Public Function region_check(ByVal x As Single, ByVal y As Single, ByVal shift As Integer) As Integer
    End Function

    Public Function marker_region_check(ByVal x As Single, ByVal y As Single) As Integer
    End Function
End Class
End Namespace
