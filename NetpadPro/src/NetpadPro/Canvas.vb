' Declares the Canvas window, a Windows Forms form whose InitializeComponent assembles a menu bar
' of File, Options and Help, gives the form a 640 by 480 client area and makes that strip the
' form's main menu. Control and component references are kept in Friend WithEvents fields, so any
' Handles clause tied to one follows whatever instance the field holds at the time. Beside them
' sits a large block of private state (counters, flags, levels, timestamps, grids, lists, cursors
' and scale factors) that starts at each type's default value. A few Win32 entry points from
' user32 and gdi32 are declared for beeps, window lookup and device capabilities. Layout on both
' the form and the strip is suspended while items are added and resumed once at the end, so the
' whole menu is measured in a single pass instead of after every AddRange and property change.
Namespace NetpadPro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Canvas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DiagramPropertiesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LicenseManagerMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebugLogMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.OptionsMenuItem, Me.HelpMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagramPropertiesMenuItem, Me.LicenseManagerMenuItem, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Text = "File"
        Me.DiagramPropertiesMenuItem.Name = "DiagramPropertiesMenuItem"
        Me.DiagramPropertiesMenuItem.Text = "Diagram Properties"
        Me.LicenseManagerMenuItem.Name = "LicenseManagerMenuItem"
        Me.LicenseManagerMenuItem.Text = "License Manager"
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Text = "Exit"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Name = "OptionsMenuItem"
        Me.OptionsMenuItem.Text = "Options"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebugLogMenuItem})
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Text = "Help"
        Me.DebugLogMenuItem.Name = "DebugLogMenuItem"
        Me.DebugLogMenuItem.Text = "Debug Log"
        '
        'Canvas
        '
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Canvas"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Assigning a new object to any WithEvents field detaches the Handles-clause handlers from the
    ''' old object and attaches them to the new one, and setting the field to Nothing detaches them,
    ''' so replacing a toolbar or menu item at run time keeps its handlers wired without AddHandler
    ''' calls.
    ''' </summary>
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Built in InitializeComponent with three top-level items in array order File, Options, Help.
    ''' It is added to the form's Controls and assigned to MainMenuStrip, which is the strip the
    ''' form uses for Alt-key activation and menu merging.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Its drop-down is filled by AddRange in the order Diagram Properties, License Manager, Exit.
    ''' AddRange keeps array order, so reordering that array reorders the menu shown to the user.
    ''' </summary>
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Created with an empty DropDownItems collection, so the item shows no submenu arrow and acts
    ''' as a plain clickable entry until items are added to it.
    ''' </summary>
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its drop-down receives the Debug Log item through AddRange, the same way the File menu
    ''' receives its three entries.
    ''' </summary>
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportBmpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiagramPropertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSourceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentFilesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ForwardButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Separators only draw a divider between neighbouring tool-strip items. Their position in the
    ''' owning Items collection decides which groups they split.
    ''' </summary>
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ObjectsButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Unlike the ToolStrip items around it, a ListBox is a full control and appears only once it
    ''' is added to some control's Controls collection. SelectedIndex is -1 while nothing is
    ''' selected.
    ''' </summary>
    Friend WithEvents FileListBox As System.Windows.Forms.ListBox
    Friend WithEvents UnlinkButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents F1Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents UndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BringFrontButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripComboBox hosts an ordinary ComboBox, reachable through its ComboBox property.
    ''' SelectedIndex is -1 until an item is chosen, so code reading Items(SelectedIndex) must check
    ''' for that case first.
    ''' </summary>
    Friend WithEvents link_selection_combo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents AlignButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SendBackButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FifthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PointsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SixthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeventhSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EighthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents F2Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents F3Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents F4Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents F5Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents F6Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectNoneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindNextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstBookmarkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondBookmarkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignHorizontalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignVerticalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextFontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkStylesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectionPointsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so handlers may touch controls directly.
    ''' It starts disabled, with an Interval of 100 milliseconds unless changed, and a slow Tick
    ''' handler delays the next tick rather than overlapping it.
    ''' </summary>
    Friend WithEvents ShapeControlTimer As System.Windows.Forms.Timer
    Friend WithEvents GranularityNoneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GranularityOneMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears either through Show at a point or by being assigned to a
    ''' control's ContextMenuStrip property. Its Opening event can be cancelled to suppress the
    ''' menu, for example when nothing lies under the pointer.
    ''' </summary>
    Friend WithEvents ObjectContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ObjectPropertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectGoToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents obj_edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectCutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectCutAndPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectCopyAndPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectLinkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F5MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F6MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F7MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F8MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F9MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F10MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectBookmarkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditFloatTextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IpAddressesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoAlignMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridLinesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLinkNodesMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A TextBox control; its Text is an empty string rather than Nothing when cleared, so
    ''' emptiness checks can compare against the length.
    ''' </summary>
    Friend WithEvents TextEntryBox As System.Windows.Forms.TextBox
    Friend WithEvents LinkContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LinkDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkSetStyleMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. After Cancel the
    ''' FileName property keeps whatever it held before, so callers must test the result before
    ''' reading it.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OnlineHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LockMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Color returns the last confirmed choice. After Cancel it still holds the earlier colour, so
    ''' the dialog result decides whether to apply it.
    ''' </summary>
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents InsertLabelMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Another UI-thread Timer; its Interval and Enabled state are independent of the other timers
    ''' on this form.
    ''' </summary>
    Friend WithEvents TooltipsTimer As System.Windows.Forms.Timer
    Friend WithEvents LinkFormatLinkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomInButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DrawScaleCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ZoomOutButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Same Timer rules as ShapeControlTimer: Tick runs on the UI thread and only while Enabled is
    ''' True.
    ''' </summary>
    Friend WithEvents SeekTimer As System.Windows.Forms.Timer
    Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Print raises BeginPrint, then PrintPage repeatedly while the handler sets e.HasMorePages to
    ''' True, then EndPrint. Setting HasMorePages True on the first two PrintPage calls and False on
    ''' the third yields three pages.
    ''' </summary>
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog throws ArgumentException unless Document, PageSettings or PrinterSettings has
    ''' been set beforehand, so one of them must be assigned before the dialog opens.
    ''' </summary>
    Friend WithEvents PageSetupDialog As System.Windows.Forms.PageSetupDialog
    Friend WithEvents BreakLinkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UngroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Panel hosting TooltipsLabel. Moving or hiding the panel moves or hides the label with it,
    ''' because child controls are positioned relative to their parent.
    ''' </summary>
    Friend WithEvents TooltipsFrame As System.Windows.Forms.Panel
    Friend WithEvents TooltipsLabel As System.Windows.Forms.Label
    Friend WithEvents FirstStopwatchLabel As System.Windows.Forms.Label
    Friend WithEvents SecondStopwatchLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdStopwatchLabel As System.Windows.Forms.Label
    Friend WithEvents FourthStopwatchLabel As System.Windows.Forms.Label
    Friend WithEvents FifthStopwatchLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressPanel As System.Windows.Forms.Panel
    Friend WithEvents ProgressGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Value must stay between Minimum and Maximum (0 and 100 by default). With the defaults,
    ''' assigning 101 throws ArgumentOutOfRangeException, so computed percentages need clamping
    ''' first.
    ''' </summary>
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Same Timer rules as ShapeControlTimer; Tick keeps firing until Enabled is set to False or
    ''' Stop is called.
    ''' </summary>
    Friend WithEvents LedTimer As System.Windows.Forms.Timer
    Friend WithEvents ShapeFormatMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectFormatShapeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatTextMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Font holds the confirmed choice only after ShowDialog returns OK. After Cancel it keeps the
    ''' previous font.
    ''' </summary>
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents NinthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PagePanel As System.Windows.Forms.Panel
    Friend WithEvents NewPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RenameDiagramMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteDiagramMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like PageSetupDialog, this dialog needs a Document or PrinterSettings assigned before
    ''' ShowDialog. Settings confirmed by the user are written back into that object.
    ''' </summary>
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents InsertNewPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenthSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A scroll bar lets the user reach only Maximum minus LargeChange plus one. With Maximum 100
    ''' and LargeChange 10, dragging stops at Value 91, although code can still assign up to 100
    ''' directly.
    ''' </summary>
    Friend WithEvents MainVerticalScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents CopyLinkStyleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionLabel As System.Windows.Forms.Label
    Friend WithEvents ObjectLinksTableMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Images are indexed from 0 and are scaled to ImageSize, which is 16 by 16 unless changed.
    ''' Changing ImageSize after images are added discards the existing handle and rebuilds the
    ''' list.
    ''' </summary>
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents SaveToTemplatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FramePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents AutomaticUpdater As wyDay.Controls.AutomaticUpdater
    Friend WithEvents AlignOnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintQualityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DraftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperFineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseManagerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCutAndPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCopyAndPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignHorizontalDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AlignVerticalDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AlignVerticalCentreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignVerticalLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignVerticalRightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignHorizontalCentreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignHorizontalTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignHBottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAlignHorizontalCentre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAlignHorizontalTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAlignHorizontalBottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAlignVerticalCentre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAlignVerticalLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAlignVerticalRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMultipleButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLayerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelLayerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectLayerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetRelativeTextPositionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelNorthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelSouthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelEastMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelWestMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCentreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CentreConnectionPointMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowPageNumbersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenTemplatesFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeSameSizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomeButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AnchorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents anchor_none As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnchorTopLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnchorTopRightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnchorBottomLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnchorBottomRightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockFormatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockItemMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockItemMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents TextToolStrip As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' ToolStripComboBox Text is a string. A size picked or typed here, such as "10.5", must be
    ''' converted to a number before it can build a Font, and text that is not numeric makes that
    ''' conversion fail.
    ''' </summary>
    Friend WithEvents TextStyleCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents EleventhSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TwelfthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RegularBoldItalicCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ThirteenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontSizeCombo As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' CheckOnClick is False by default, so the button's Checked state does not toggle by itself on
    ''' click and a handler has to flip it.
    ''' </summary>
    Friend WithEvents UnderlineButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StrikethroughButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ForeColorButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BackColorButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CloseToolbarButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetTextStyleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PastePageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ObjectToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ObjectNameLabel As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' ToolStripTextBox wraps a TextBox reachable through its TextBox property. Its Text is a
    ''' string, so numeric entries in the neighbouring boxes need parsing before use.
    ''' </summary>
    Friend WithEvents ObjectCaptionTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ObjectLabelPositionCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ObjectAddressLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ObjectIpAddressBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ObjectLabelPositionSecondCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ObjectLockButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ObjectUnlockButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowObjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectXScaleLabel As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A ToolStripTextBox like ObjectYScaleBox, with the same string-only Text value.
    ''' </summary>
    Friend WithEvents ots_xscale As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ots_yscale_label As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ObjectYScaleBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ObjectLayerLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ObjectLayerCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ObjectBackgroundButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HideButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ObjectRotateLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ObjectRotateBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents menu_lock_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupLockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupUnlockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_lock_object As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockObjectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LibraryOnlineButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReloadButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReportsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HierarchicalReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectFormatScriptMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourteenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FifteenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SixteenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeventeenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EighteenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NineteenthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TwentiethSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExtraMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Collection without a type argument here resolves to the Visual Basic Collection, whose
    ''' indexes start at 1: the first item is Item(1) and Count is 0 when empty. The field is
    ''' Nothing until a New Collection is assigned, and being Public it can be replaced from outside
    ''' the form.
    ''' </summary>
    Public shape2_collection As Collection
    ''' <summary>
    ''' A bare Dim at class level declares a Private field. Each Integer field here starts at 0 and
    ''' holds values from -2147483648 to 2147483647.
    ''' </summary>
    Dim Counter01 As Integer
    Dim Counter02 As Integer
    Dim LabelText01 As String
    ''' <summary>
    ''' Short fields hold -32768 to 32767. With the default overflow checks, storing a computed
    ''' 40000 into one throws OverflowException rather than wrapping.
    ''' </summary>
    Dim Level01 As Short
    Dim Level02 As Short
    Dim Level03 As Short
    Dim Level04 As Short
    Dim CurrentSelection As SelectionInfo
    Dim Counter03 As Integer
    Dim LabelText02 As String
    ''' <summary>
    ''' Long fields are 64-bit and start at 0, wide enough for tick counts or millisecond totals
    ''' that would overflow an Integer.
    ''' </summary>
    Dim Timestamp01 As Long
    Dim Timestamp02 As Long
    Dim LabelText03 As String
    Dim Counter04 As Integer
    Dim Counter05 As Integer
    Dim Counter06 As Integer
    Dim Level05 As Short
    Dim Counter07 As Integer
    Dim Counter08 As Integer
    Dim Counter09 As Integer
    Dim Counter10 As Integer
    ''' <summary>
    ''' Boolean fields start as False, so each flag reads as unset until code assigns it.
    ''' </summary>
    Dim Flag01 As Boolean
    Dim Flag02 As Boolean
    ''' <summary>
    ''' Cursor objects own a native cursor handle and implement IDisposable. Cursor fields start as
    ''' Nothing, and assigning one to the form's Cursor property changes the pointer shape shown
    ''' over it.
    ''' </summary>
    Dim Cursor01 As System.Windows.Forms.Cursor
    Dim Counter11 As Integer
    Dim Counter12 As Integer
    Dim Counter13 As Integer
    Dim Cursor02 As System.Windows.Forms.Cursor
    Dim Counter14 As Integer
    Dim Counter15 As Integer
    Dim Counter16 As Integer
    Dim Counter17 As Integer
    Dim Counter18 As Integer
    Dim Counter19 As Integer
    Dim Counter20 As Integer
    Dim Counter21 As Integer
    Dim Flag03 As Boolean
    Dim Timestamp03 As Long
    Dim Counter22 As Integer
    Dim Counter23 As Integer
    Dim Counter24 As Integer
    Dim Timestamp04 As Long
    Dim Timestamp05 As Long
    Dim Timestamp06 As Long
    Dim Timestamp07 As Long
    Dim Flag04 As Boolean
    Dim Counter25 As Integer
    Dim Counter26 As Integer
    Dim Level06 As Short
    Dim Level07 As Short
    Dim Flag05 As Boolean
    Dim Counter27 As Integer
    Dim Level08 As Short
    Dim Flag06 As Boolean
    Dim Counter28 As Integer
    Dim Counter29 As Integer
    Dim Counter30 As Integer
    Dim Counter31 As Integer
    Dim Timestamp08 As Long
    Dim Counter32 As Integer
    Dim Counter33 As Integer
    Dim Counter34 As Integer
    ''' <summary>
    ''' Two-dimensional arrays stay Nothing until ReDim. ReDim Grid01(9, 19) creates 10 by 20
    ''' elements because the bounds given are upper indexes. ReDim Preserve may change only the last
    ''' dimension, so resizing the first one requires copying into a new array.
    ''' </summary>
    Dim Grid01(,) As Integer
    Dim Grid02(,) As Integer
    Dim Counter35 As Integer
    Dim Counter36 As Integer
    Dim Flag07 As Boolean
    Dim Cursor03 As System.Windows.Forms.Cursor
    Dim Flag08 As Boolean
    Dim Flag09 As Boolean
    Dim Counter37 As Integer
    Dim Counter38 As Integer
    Dim Counter39 As Integer
    Dim Counter40 As Integer
    Dim Timestamp09 As Long
    Dim Counter41 As Integer
    Dim Counter42 As Integer
    Dim Counter43 As Integer
    Dim Counter44 As Integer
    Dim Counter45 As Integer
    Dim Counter46 As Integer
    Dim Counter47 As Integer
    Dim Counter48 As Integer
    Dim Counter49 As Integer
    Dim Counter50 As Integer
    Dim Counter51 As Integer
    Dim Counter52 As Integer
    ''' <summary>
    ''' A Date field starts at DateTime.MinValue rather than Nothing, so an unset stamp can be
    ''' detected by comparing against that value.
    ''' </summary>
    Dim Stamp01 As Date
    Dim Flag10 As Boolean
    Dim ShapeRef As Module1.shape
    ''' <summary>
    ''' One-dimensional arrays are Nothing until ReDim, and reading Length or UBound before then
    ''' throws NullReferenceException. ReDim MarkList(4) gives five elements, and ReDim Preserve
    ''' copies the existing ones into the resized array.
    ''' </summary>
    Dim MarkList() As DiagramMark
    Dim VerticalLine As vline
    Dim Cursor04 As System.Windows.Forms.Cursor
    Dim Counter53 As Integer
    Dim Counter54 As Integer
    ''' <summary>
    ''' Another 1-based Visual Basic Collection that is Nothing until created with New.
    ''' </summary>
    Dim Collection01 As Collection
    ''' <summary>
    ''' Menu is the base of the older MainMenu and ContextMenu classes. MenuStrip and
    ''' ContextMenuStrip derive from ToolStrip instead, so none of the strips on this form can be
    ''' stored here.
    ''' </summary>
    Dim MenuRef As System.Windows.Forms.Menu
    ''' <summary>
    ''' String arrays created by ReDim hold Nothing in every element until assigned, so code
    ''' concatenating or measuring elements must allow for that.
    ''' </summary>
    Dim TextList01() As String
    Dim Counter55 As Integer
    Dim Counter56 As Integer
    ''' <summary>
    ''' Nothing until an instance is created; the field alone measures no time.
    ''' </summary>
    Dim Stopwatch01 As Stopwatch
    ''' <summary>
    ''' A second PrintDocument kept apart from PrintDocument. Each keeps its own DefaultPageSettings
    ''' and PrinterSettings, so settings applied to one do not carry over to the other.
    ''' </summary>
    Friend WithEvents PrintDocumentPd As System.Drawing.Printing.PrintDocument
    Dim Flag11 As Boolean
    Dim Flag12 As Boolean
    Dim Flag13 As Boolean
    ''' <summary>
    ''' Double fields start at 0.0, so a division by an unset ratio yields Infinity or NaN instead
    ''' of raising an exception.
    ''' </summary>
    Dim Ratio01 As Double
    Dim Ratio02 As Double
    ''' <summary>
    ''' Point is a value type starting at (0, 0). Assigning it copies X and Y, so changing the copy
    ''' leaves this field unchanged.
    ''' </summary>
    Dim Origin01 As Point
    Dim Counter57 As Integer
    Dim Counter58 As Integer
    Dim Counter59 As Integer
    Dim Counter60 As Integer
    Dim Counter61 As Integer
    Dim Flag14 As Boolean
    Dim Flag15 As Boolean
    Dim Flag16 As Boolean
    Dim Counter62 As Integer
    Dim List01() As Integer
    Dim Counter63 As Integer
    Dim Counter64 As Integer
    Dim List02() As Integer
    Dim Counter65 As Integer
    Dim Counter66 As Integer
    Dim List03() As Integer
    Dim Counter67 As Integer
    Dim Counter68 As Integer
    Dim LinkRef As Module1.vlink
    Dim Flag17 As Boolean
    Dim Counter69 As Integer
    Dim Counter70 As Integer
    Dim Level09 As Short
    Dim Counter71 As Integer
    Dim Counter72 As Integer
    Dim Counter73 As Integer
    Dim Counter74 As Integer
    Dim Counter75 As Integer
    Dim Counter76 As Integer
    Dim Counter77 As Integer
    Dim Origin02 As Point
    Dim Grid03(,) As Integer
    Dim Grid04(,) As Integer
    Dim Grid05(,) As Integer
    Dim List04() As Integer
    Dim List05() As Integer
    Dim List06() As Integer
    Dim Flag18 As Boolean
    ''' <summary>
    ''' IntPtr matches the process pointer size and starts as IntPtr.Zero, which the Win32 window
    ''' functions declared below return when they find no window.
    ''' </summary>
    Dim Handle01 As IntPtr
    Dim Counter78 As Integer
    Dim Counter79 As Integer
    Dim Counter80 As Integer
    Dim Counter81 As Integer
    ''' <summary>
    ''' Single fields carry about seven significant digits. 0.1F is stored inexactly, so equality
    ''' tests on accumulated scale values may fail where a tolerance would not.
    ''' </summary>
    Dim Scale01 As Single
    Dim Scale02 As Single
    Dim Counter82 As Integer
    Dim Cursor05 As System.Windows.Forms.Cursor
    Dim Cursor06 As System.Windows.Forms.Cursor
    Dim Cursor07 As System.Windows.Forms.Cursor
    Dim LabelText04 As String
    ''' <summary>
    ''' Array elements cannot be declared WithEvents, so events from these TabControls need
    ''' AddHandler when created and RemoveHandler when dropped, or handlers keep the discarded
    ''' controls alive.
    ''' </summary>
    Dim TabControlList() As TabControl
    ''' <summary>
    ''' Public and not WithEvents, so no Handles clause can bind to it. Its events need AddHandler,
    ''' and other classes may read or replace the reference.
    ''' </summary>
    Public main_hscroll As HScrollBar
    Dim TabPointerOne As tab_pointer
    Dim TabPointerTwo As tab_pointer
    Dim CurrentTabPage As TabPage
    Dim Flag19 As Boolean
    Dim PageStructureRef As Module1.page_structure
    Dim Scale03 As Single
    Dim Counter83 As Integer
    Dim TextList02() As String
    Dim LabelText05 As String
    Dim Counter84 As Integer
    Dim Flag20 As Boolean
    ''' <summary>
    ''' Decimal fields store base-10 values exactly. 0.1D added ten times equals exactly 1.
    ''' </summary>
    Dim Amount01 As Decimal
    Dim Amount02 As Decimal
    Dim Scale04 As Single
    Dim Scale05 As Single
    Dim Flag21 As Boolean
    Dim Counter85 As Integer
    Dim Flag22 As Boolean
    Dim Counter86 As Integer
    Dim Flag23 As Boolean
    Dim Counter87 As Integer
    ''' <summary>
    ''' WithEvents, like the designer fields above, so Handles-clause handlers follow whatever
    ''' message_build instance is assigned here.
    ''' </summary>
    Friend WithEvents MessageBuildControl As message_build

    ''' <summary>
    ''' Declare members are implicitly Shared and this one is Public, so it can be called as
    ''' Canvas.MessageBeep without a form instance. Declaring it as a Sub discards the success value
    ''' the Win32 function returns, and the enum argument is passed as its underlying integer.
    ''' </summary>
    Public Declare Sub MessageBeep Lib "user32.dll" (ByVal uType As EnumSounds)
    ''' <summary>
    ''' Returns the active window attached to the calling thread's message queue, or IntPtr.Zero
    ''' when that thread owns none, so it can be Zero while another application has focus.
    ''' </summary>
    Private Declare Function GetActiveWindow Lib "user32" () As IntPtr
    ''' <summary>
    ''' Unlike GetActiveWindow, this reports the foreground window for the whole desktop, whichever
    ''' thread owns it. It may be IntPtr.Zero while activation is changing.
    ''' </summary>
    Private Declare Function GetForegroundWindow Lib "user32" () As IntPtr
    ''' <summary>
    ''' hdc must be a live device context, for example from Graphics.GetHdc, and that Graphics must
    ''' be released with ReleaseHdc before it is used again. nIndex selects which capability is
    ''' returned, and the declaration passes no strings, so its character set does not matter.
    ''' </summary>
    Private Declare Function GetDeviceCaps Lib "gdi32.dll" (ByVal hdc As IntPtr, ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' Auto lets the runtime pick the Unicode or ANSI form of FindWindow and marshal both strings
    ''' to match. Passing Nothing for the class name matches any class. Only top-level windows are
    ''' searched, and IntPtr.Zero comes back when none matches.
    ''' </summary>
    Private Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

End Class
End Namespace
