Imports System.IO
Imports System.Reflection
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.ComponentModel
Imports wyDay.Controls
Namespace NetpadPro
Public Module Module1

    Public frame1bitmap As System.Drawing.Bitmap ' Bitmap used for Zoom 100% of Frame1 on screen
    ''' <summary>
    ''' A Graphics made with Graphics.FromImage keeps drawing into the image it was made from. If
    ''' frame1bitmap is replaced, a Graphics made from the old bitmap no longer reaches the screen
    ''' image.
    ''' </summary>
    Public frame1graphics As System.Drawing.Graphics

    'License capture format - a) 3 fields - text fields for organisation and user name + a bitfield which can be used to define current options available / enabled.
    'The first business use is to define the number of representative paying seats against which dotnetpad can be used.
    Public fgDpiX, fgDpiY, dpi_adjustment As Single  ' Used for screen resolution adjustment.

    Public saved_type_for_unidragdrop As Integer

#Region "Start of global shared variables"

    Public ObjLib_Flist() As String  ' String array to hold list of filenames in Object Library (ObjLib directory).
    Public Objlib_Flist_count As Integer ' Number of files in Objects directory.

    Public pal_dir_name As String ' Directory name for ObjLib files
    Public ftpstatus As Boolean
    Public ftp_mode As Integer ' Simple mode implies cannot alter layers etc....
    Public resource_lines As Integer
    Public language As Integer ' Global variable to identify which language is in use....

    Public grid_on As Boolean 'Back option for grid...a lattice of lines....

    Public lang As String 'Three character string for language in use....

    Public renationalise_form As Boolean 'In dialog language selected, triggers a form renationalisation for this language !
    Public glburl As String 'Global Mouse click URL global variable.....holds last click in string format....
    Public splash_time As Integer ' Length of splash screen display. 


    'Back to original memresstring idea...since this does everything....
    Public memresstring() As String 'Store resource file lines, in order to over-come problem whereby loadresstring fails the first time after a language change...view -> NetpadPro -> options dialog -> select_language tab....'09/08/07
    Public percnt As Integer 'Percent scale factor to adjust size of scalable text boxes when running at 1360 x 768 screen resolution.

    Public show_linknodes As Boolean

    Public label_action As Integer

    Public enable_setup_form As Boolean ' Enable Setup Form.
    Public pan_direction As Boolean 'Boolean determines whether pan is down the page (true - the default) or across the page (false).

    'Start of generic bit_code tags for various program structures.

    Public Const tag1_bb As Integer = 1 ' vt bit code for vertical bus bars
    ''' <summary>
    ''' 5 is tag1_bb (1) Or tag4_vbb (4). A test such as (bits And tag1_vbb) &lt;&gt; 0 therefore
    ''' succeeds when either of those two bits is set, not only when both are.
    ''' </summary>
    Public Const tag1_vbb As Integer = 5
    ''' <summary>
    ''' The values 2, 4, 8, 16, 32 and 64 are single bits. They can be combined with Or and tested
    ''' with And without overlapping one another.
    ''' </summary>
    Public Const tag2_link_node As Integer = 2
    Public Const tag4_vbb As Integer = 4 ' vt bit code for vertical bus bars
    Public Const tag8_hbb As Integer = 8 ' vt bit code for horizontal bus bars
    Public Const tag16_shape As Integer = 16, tag32_goto As Integer = 32, tag64_script As Integer = 64 ' for shape angle scripting.

    Public my_default_font, current_font As vlabel

    ''' <summary>
    ''' This has the same value as tag1_bb. A value of 1 alone cannot say which of the two was
    ''' meant, so it only has meaning together with the field it was read from.
    ''' </summary>
    Public Const tag1_link As Integer = 1
#End Region
#Region "Start of global structures / user defined types"

    Public Structure marker_record
        Dim left As Integer
        Dim top As Integer
        Dim type As Short
    End Structure

    Structure shape
        Dim left As Integer
        Dim top As Integer
        Dim width As Integer
        Dim height As Integer
        Dim visible As Boolean
        Dim color As System.Drawing.Color
        ''' <summary>
        ''' This is a Byte (0 to 255), while the transparency fields of selection, shape_object,
        ''' link_style, text_style and vlabel are Integer. Under default overflow checking, moving a
        ''' larger value across with CByte raises OverflowException rather than clipping it;
        ''' CByte(300) fails, for example.
        ''' </summary>
        Dim transparency As Byte
        Dim angle As Integer
        Dim xoffset As Integer
        Dim yoffset As Integer
        ''' <summary>
        ''' Copying a shape value copies this array reference, not the array itself. The two shapes
        ''' then share one ancestor list, and editing an element through either changes both.
        ''' ancestor_count is held separately, and ReDim does not adjust it.
        ''' </summary>
        Dim ancestor() As ancestor_parameters
        Dim ancestor_count As Integer
        Dim rotated As Boolean
        Dim type As Integer
    End Structure


#End Region
#Region "Start of public variable definitions and arrays"
    Public marker_table() As marker_record

    Public shape_outline() As shape

    ''' <summary>
    ''' This is a module-wide field. It is separate from the page_structure field of the same name,
    ''' and changing one never changes the other.
    ''' </summary>
    Public link_styles_table_dimension As Integer

    Public previous_type As String

    Public current_object As String 'Current object being placed....


    Public saved_index As Integer 'Saved index of object first left clicked on ....


    Public mouse_down_object_index As Integer 'What object did you first click on ?


    Public mouse_down_label_index As Integer 'What label did you first click on ?


    Public mouse_down_link_index As Integer 'What link did you first click on ?


    Public resize_index As Integer 'Index of object being resized.....when in a dragdrop type 8 state ?


    Public resize_type As Integer 'See above comment .....


    Public saved_type As Integer 'Momentary storage of type...used in readsaveinformation to test whether multipaste allowed....or not.....

    Public saved_x_offset, saved_y_offset As Integer, saved_x_offset_w_rotation As Integer, saved_y_offset_w_rotation As Integer


    ''' <summary>
    ''' Index of type of Marker to draw.....1 = small..2 = large....
    ''' Small marker 5 x 5 pixels
    ''' Large marker 12 x 12 pixels
    ''' </summary>
    ''' <remarks></remarks>
    Public current_marker_index As Integer


#End Region

#Region "Start of object definitions for global variables"
    Structure objectdata
        Dim imagenumber As Short
        ''' <summary>
        ''' Short limits Top and Left to -32768 to 32767, and imagenumber likewise.
        ''' </summary>
        Dim imagename As String, Top As Short, Left As Short ' Co-ordinates for top left of object....each (0,0) ...top right is (9,0)....
    End Structure


#End Region

#Region "Start of global variable definitions"
    Public clpboard As objectdata
#End Region

#Region "Start of global array definitions"
    Public objects_db() As objectdata ' Array declaration for visio-like stencils database.....

    Public clear_current_shapes As Boolean
    Public object_lookup() As String

    Public picture_count As Integer 'Total Count of pictures in objects library.....


    Public arg() As String, saved_arg() As String, barg() As String, argn As Integer  'Parsed 
#End Region
    Public pop_index As Integer
   

#Region "Start of variable definitions for forward / backward buttons"

    Public url_list() As url

    Public url_index As Integer

    Public memindex As Integer

    Public new_dgram As Integer ' New drawing, but not yet saved with a filename

    Public pallette_pointer As Integer
    Public current_pallette_filename As String 'Prototype filename for dgram file.....

    Public obj_num As Integer ' Number of different objects in pallette file......
    Public pallette_filename As String ' Dgram file to be used for objects pallette...
    Public new_pallette As Boolean
    Public obj_filename_table_pointer As Integer
#End Region

#Region "Start of global variable definitions for obj_filename_table"

    Public obj_filename_table() As obj_filename_table_entry

#End Region
#Region "Start of object structures for obj_filename_table"

    Structure obj_filename_table_entry
        Dim type As String
        Dim filename As String
    End Structure

    Public hostdir As String

    Structure library_entry
        Dim string_data() As String

    End Structure

    Public library_list() As library_entry

    Public pallette_has_changed As Boolean

    Public pal_obj_name As String

#End Region
#Region "Start of error trap, start directory and other variables."
    Public err_trap As Boolean ' For debugging......true = debugging on in error trap, false = off.
    Public start_directory As String ' Start directory.
    Public hosts_filename As String ' Name of hosts file.
    Public paste_type As String


#End Region
#Region "Start of variable definitions for getcfg"
    Public audience As String ' Audience
    Public registered As Boolean 'Global Registration -> True means registered

#End Region
#Region "Start of Find function variable definitions"

    Structure struc_outline
        Dim enabled As Boolean
        Dim visible As Boolean
        Dim count As Integer
    End Structure


#End Region
#Region "Start of variable definitions for equipping down.....safety and audience"
    ' Safety + audience variable definitions......01/07/04

    Public find As String
    Public xfind As String
    Public find_pointer As Integer
    Public find_section As Integer
    Public find_page_start As Integer
    Public find_page As Integer
    Public find_doc_start As Integer
    Public find_doc As Integer
    Public find_multipage As Boolean
    Public find_multidoc As Boolean
    Public start_find_page As Integer
    Public store_find As String


    Public safety_copies As Integer 'Number of safety copies......


    Public workgroup As Boolean ' determines whether working in workgroup with technician's workstation or at engineer's desk.


    ' Did you just click a link ? Mode change buttons for menu -> Draw / Delete all / Delete current page....
    Public link_mode As Boolean ' Global variable
    ' Add a noexist label to define a non-existent label....

    Public refresh_obj_list As Boolean
    Public refresh_prepare As Boolean
#End Region 'safety + audience variable definitions......01/07/04

#Region "Start of undo / redo global variables"
    ' Start of undo / redo global variables
    Structure undo_redo
        Dim data As String
        Dim ptr As Integer
        Dim type As String
        Dim transaction As Integer
        Dim page As Integer
        Dim doc As Integer
        Dim ptr2 As Integer
        Dim ptr3 As Integer
    End Structure


    Public undo_redo_table() As undo_redo
    Public undo_redo_transaction_number As Integer
    ''' <summary>
    ''' max_undoredos is a Short, so any limit stored in it cannot exceed 32767, even though
    ''' undo_redo_pointer is an Integer.
    ''' </summary>
    Public undo_redo_pointer As Integer, max_undoredos As Short
#End Region
    Public desired_left As Integer
    Public desired_top As Integer
#Region "Start of Continuous Update Global Variables"
    ''' <summary>
    ''' This is a Short. Incrementing it past 32767 raises an OverflowException under the default
    ''' checked integer arithmetic rather than wrapping to a negative value.
    ''' </summary>
    Public update_counter As Short
#End Region
#Region "Start of global variable for paste mode"
    'Paste mode is a state entered after a row in the Library dialog has just been double clicked and the primary tool set set to Add Object and index set to 6
    Public paste_mode As Boolean ' Global variable....
    ' Cleanup linksection structures during refresh - if undmping selections / prepare all......and / or selecting a new document.....Need to really bolt this in for production (6003)
#End Region
    ' Start of professional only code !
#Region "Start of default ip definition to assist in link entry process...."

    Public default_ip_address As String ' Default object for Ip !....


#End Region
#Region "Start of Draw Label (4003) Variable Definitions....."

    '''<summary>
    ''' Variable indicates that a comment (type 3) needs to be rendered to screen
    '''</summary>
    ''' <remarks></remarks>
    Public label_type2 As Integer
    Public dir_name As String
    Public file_name As String
    Public copy_buffer() As String
    Public zcopy_count As Integer
    Public object_paste_type As String
    Public extended_debugging As Boolean
    Public debugstr As Short, saved_mode As Short

    Public spacing As Integer, saved_spacing As Integer

    Public secondary_link As String ' identifies basic link type.....

    Public back_bone_diameter As Integer

    Public bookmark As String

#End Region
#Region "Start of Label Paste Variables"

    ' define label hierarchy for boil down transformation of paste.....

    Public pass_focus_back_to_frame As Boolean 'Introduced as part fix for grid rendering / refresh on move....
    Public grid_requires_refresh As Boolean
    Public auto_min_palette As Integer 'Used by GetCfg parameter -> AutoMinPalette = n

#End Region ' Start of Label Paste Variables

    Public dyn_buffer() As String

#Region "Start of Panning Code.....Change Mouse Pointer in response to mouse down and up events."
    'Use a global to remember the original pointer shape.....

    Public saved_pointer As Cursor ' System.Windows.Forms.Cursor


#End Region
    'Check index is initially used by Find (4001) to flag that the found object is being displayed selected....


    Public check_index As Integer


#Region "Start of Global variable for properties form"
    ' Global variable used to signal a refresh on the properties form....

    Public gProperties_Refresh As Boolean

    Public outlines As struc_outline

    'Outline of selection bounding box.....


    Public flash_list() As Short


    ''' <summary>
    ''' The color of grid lines measured as an RGB long value....
    ''' </summary>
    ''' <remarks></remarks>
    Public my_grid_lines_color As Integer

    ''' <summary>
    ''' This is the default back bone color !
    ''' </summary>
    ''' <remarks></remarks>
    Public backbonecolor As Integer
    Public pingagent As Boolean

#End Region 'End of Global variable for properties form
#Region "Start of Plugin Variables for .net version"
    Public plugin() As String 'For use by plugins menu item
#End Region 'End of Plugin Variables for .net version

#Region "Start of public session wide variables initialised at start-up"
    Public my_link_text_color As Integer
    Public my_float_text_forecolor As Integer, my_float_text_backcolor As Integer 'Colors for floating text boxes.....
    Public my_frame1_backcolor As Integer

#End Region
    Public linkstyle2 As Integer
    ''' <summary>
    ''' A Pen holds a GDI+ handle. When this field is given a new Pen, the previous one stays
    ''' allocated until it is disposed or finalised.
    ''' </summary>
    Public linkpen As Pen
    Public dgram_text1 As String 'Contains line 1 of drawing....
    Public dgram_text2 As String 'Used for new drawing dialog, contains default audience / description
    Public called_from As String 'Name of the dialog that last closed through its OK button, e.g. "f1prefs".
    Public display_flag As Integer 'CheckState of the display option box: 0 unchecked, 1 checked, 2 indeterminate.
    Public Prefs_Changed As String 'Set to "True" when a preference is edited.
    Public main As Object 'Called late-bound by PreferencesForm's Cancel (Revert_to_previous_units); nothing assigns it.

    ''' <summary>
    ''' Unlike the rest of the module, these four fields are Private, so only code inside Module1
    ''' can reach them.
    ''' </summary>
    Private cached_bitmap As Bitmap
    Private cached_metafile As Metafile
    Private cached_icon As Icon
    Private cached_text As String

#Region "Start of global constants for node names associated with objects....now defined in node table !"
    ''' <summary>
    ''' These values overlap the label_tag numbers below. 24 is obj_tag_width but also label_tag_x,
    ''' and 25 is obj_tag_height but also label_tag_y. An index is only meaningful once it is known
    ''' whether it refers to an object or a label.
    ''' </summary>
    Public Const obj_tag_width As Integer = 24 ' Shape width
    Public Const obj_tag_height As Integer = 25 ' Shape height
    Public Const obj_tag_x As Integer = 26 ' X physical
    Public Const obj_tag_y As Integer = 27 ' Y physical
    Public Const obj_tag_angle As Integer = 28 ' Angle of shape

    Public Const label_tag_width As Integer = 22
    Public Const label_tag_height As Integer = 23

    ''' <summary>
    ''' These share their numbers with obj_tag_width and obj_tag_height above, so they must not be
    ''' mixed with the object tags.
    ''' </summary>
    Public Const label_tag_x As Integer = 24
    Public Const label_tag_y As Integer = 25
    Public Const label_tag_angle As Integer = 26

    ' Compass constants
    Public Const compass_n As Integer = 1
    Public Const compass_s As Integer = 2
    Public Const compass_e As Integer = 3
    Public Const compass_w As Integer = 4
    Public Const compass_c As Integer = 5

    ' boolean states for string to boolean parser during unpack process.

    ' Indexes for link type....

    Public Const const1_ip As Integer = 1
    ''' <summary>
    ''' Together with const1_ip, these link type indexes run from 1 to 4. A zero-valued index
    ''' matches none of them.
    ''' </summary>
    Public Const const2_obj As Integer = 2
    Public Const const3_floater As Integer = 3
    Public Const const4_flow As Integer = 4


#End Region
    Public refresh_highlights As Boolean 'Used by GetCfg parameter -> Highlights - On / Off which dictates whether section defining links to highlight are processed or not....paced here for professional version !
    ' Paste from clipboard variables, currently for professional version only

    ' Start of control variables for selection engine (5020)
    Public link_id As Integer ' Has a link been identified and stored at the current index ?....
    ' Selection engine allow object dragging with linking still active - from generic object on page....
    Public mouse_down_object_id As Integer ' What object id did you first click on - set by selection engine ?
    Public termination_id As Integer ' Has a termination been identified and stored at the current index ?...
    Public termination_region_obj As Integer ' This is the id of an object in which a link terminates....


#Region "Introduce zoom various functions to buffer window....preset to x 2"


    Public language_section_pointer() As Integer ' pointer into library of productlibrary files


#End Region ' Introduce zoom various functions to buffer window....preset to x 2

#Region "Start of variables for structure of sub paths......5006"

    ''' <summary>
    ''' Saved cap values for standard segmented end lines (Top attachment - canvasoutline..).
    ''' </summary>
    ''' <remarks></remarks>
    Public capvalue() As LineCap

    ''' <summary>
    ''' Saved cap values for standard segmented end lines (Top attachment - canvasoutline..).
    ''' </summary>
    ''' <remarks></remarks>
    Public dashcapvalue() As DashCap

#End Region 'Start of variables for structure of sub paths......5006

#Region "Start of global variable for tricking to and fro between linking and selecting......."
    ' state indicators
    ' user character for flagging.....
    Public mode_bits As Integer
    ''' <summary>
    ''' Title = default
    ''' </summary>
    Public Const const0_default As Integer = 0
    ''' <summary>
    ''' Paste from clipboard....
    ''' </summary>
    Public Const const1_paste As Integer = 1
    ''' <summary>
    ''' In-place text entry into label
    ''' </summary>
    Public Const const2_text As Integer = 2
    ''' <summary>
    ''' Linking
    ''' </summary>
    Public Const const4_link As Integer = 4
    ''' <summary>
    ''' Marking text underline.
    ''' </summary>
    Public Const const8_marking As Integer = 8
    ''' <summary>
    ''' ReSizing the canvas area.
    ''' </summary>
    Public Const const16_resizing_canvas As Integer = 16
    ''' <summary>
    ''' Resizing an item on the canvas area.
    ''' </summary>
    Public Const const32_resizing_object As Integer = 32
    ''' <summary>
    ''' dragging a link 
    ''' </summary>
    Public Const const64_dragging As Integer = 64
    ''' <summary>
    ''' Offer canvas resizing functionality
    ''' </summary>
    Public Const const128_offer_resize_canvas As Integer = 128
    ''' <summary>
    ''' Offer resize backbone functionality
    ''' </summary>
    Public Const const256_offer_resize_backbone As Integer = 256
    ''' <summary>
    ''' Editing Float Text
    ''' </summary>
    Public Const const512_edit_float_text As Integer = 512
    ''' <summary>
    ''' The mode values from 1 to 1024 are single bits, so several modes can be on at once. For
    ''' example, linking while panning gives 4 Or 1024 = 1028, and all eleven together total 2047.
    ''' const0_default is zero and sets no bit, so it can only be checked by comparing the whole
    ''' value with 0, never with And.
    ''' </summary>
    Public Const const1024_panning As Integer = 1024

#End Region

    'Start of format font / shape global variables...

    Public Const const0_format_menu As Integer = 0 'Main Menu....including appear in selection table if 
    Public Const const1_object_context_menu As Integer = 1, const2_library_context_menu = 2 'Library Section....


    Public zshape_outline_count As Integer  ' Used for debug purposes.....

    Public orientation As Integer

    Public format_shape_context As Integer 'Are you formatting a shape ?
    Public format_script_context As Integer 'Are you formatting a script ?

    Public input_shape As String 'Input form for Format Shape modual.....
    Public input_index As Integer

    Public input_script As String 'Input form for Format Script Module...(11010)

#Region "Start of variable declarations associated with documents and pages."

    Public maxdoc As Integer ' Maximum documents that each can have maxpages pages each.


    Structure document_table_element
        Dim filename As String ' Name of document - full path (disk, dir, name.ext)
        Dim modified As Boolean ' Has the document been modified ?
        Dim page_count As Integer ' Current page count for the document....
        Dim open As Boolean
        Dim load_version As Double
        ' Start of page table
        Dim page() As page_structure ' Dimension of page table is responding. All pages are required and are established at document creation time.
        Dim page_dimension As Integer
    End Structure


#End Region

    ''' <summary>
    ''' Each element is a Structure, so reading doc(i) into a local variable gives a copy. Setting
    ''' modified, open or page_count on that copy leaves doc(i) unchanged, so assign through doc(i)
    ''' itself. The page() array inside is a reference, so page edits made through such a copy do
    ''' reach the shared array.
    ''' </summary>
    Public doc() As document_table_element

#Region "Start of variable definitions for current document and page number"
    Public current_page As Integer ' Current page.....
    Public saved_segment As Integer ' place with old segment number.....
#End Region

#Region "Start of Updated Variables for f9040 auto updates module"
    ' auto update dialog block.....
    Public en_auto_updates As Boolean
#End Region
    Public ali_organisation As String ' Company name.....
    Public ali_user_name As String
    Public ali_feature_bits As Integer 'Licensed feature bits.

    Public datagridview1_refresh As Boolean 'Refresh flag pro tem.


    Public current_link As Integer 'current link

    Public backdropbitmap As Bitmap

    ''' <summary>
    ''' This is held as a Double, and a value such as 7.9 has no exact binary form. Compare with
    ''' &lt; or &gt;= against the same literal rather than expecting a computed value to equal it
    ''' exactly. The same applies to load_version and script.revision.
    ''' </summary>
    Public Version As Double 'file version
    Public helper_on As Boolean


    Public max_area As Long

    Public min_area As Integer
    Public selection_count As Integer
    Public selection_table() As selection

    Public ignore_draw_scale_combo As Boolean
    ''' <summary>
    ''' Multiply degrees by this to get the radians that System.Math.Sin and Cos expect. For
    ''' example, 90 * PIover180 is about 1.5708 (pi / 2).
    ''' </summary>
    Public Const PIover180 As Double = PI / 180.0#

    Public global_custom_colors() As Integer

    Public shutting_down_flag As Boolean 'Stops multiple attempts to save changes during shutdown in multiple document mode.....
    Public international_compass_plus_star_excl As String

    Public toolset() As toolset_struct
    Public tooldefs_file As String
    Public toolset_num As Integer
    Public multipaste As Boolean
    Public rebuild_drawing_order As Boolean
    Public my_page_settings As PageSettings
    Public disable_antialias As Boolean
    Public Structure local_node
        Dim hostname_or_address As String
        Dim reply_address As String
        Dim rtt As Long
        Dim status As Integer
        Dim object_list() As Integer
        Dim object_count As Integer 'Initialise via Redim to zero, increment by one each time item added to table.
    End Structure

    'Start of local node table content...

    Public local_node_table() As local_node, local_node_table_count As Integer

    'Start of Paste special functionality...

    Public extra_msg As Boolean

    Public context_format_text_style As Boolean 'Are you styling text ...or styling scripts ?
    Public current_text_style_string As String
    Public current_doc As Integer
    Public select_setup_tab As Integer
    Public select_tool_set As Integer
    Public normal_text_rendering As TextRenderingHint
    Public rotated_text_rendering As TextRenderingHint
    Public upgrade7dot9 As Boolean 'Are you in the process of upgrading a drawing file from a pre 7.9 format....
    Public recursion_breaker As Integer

#Region "Start of drawing data structures"

    Public Structure alignment_table_entry
        Dim type As String
        Dim mf As String
        Dim pts() As PointF
    End Structure

    Public Structure ancestor_parameters
        Dim angle As Integer
        Dim offsetx As Integer
        Dim offsety As Integer
    End Structure

    Public Structure gp_brush
        Dim name As String
        Dim brush As Brush
        Dim string_data As String
    End Structure

    Public Structure gp_cmd
        Dim cmd As Integer
        Dim path_index As Integer
        Dim penbrush_index As Integer
        Dim x As Single
        Dim y As Single
        Dim x_scaler As Single
        Dim y_scaler As Single
        Dim string_data As String
    End Structure

    Public Structure gp_pen
        Dim name As String
        ''' <summary>
        ''' A Pen holds a GDI+ handle. A copied gp_pen shares the same Pen object, and the same
        ''' holds for the Brush in gp_brush.
        ''' </summary>
        Dim pen As Pen
        Dim string_data As String
    End Structure

    Public Structure link_style
        Dim type As String
        Dim format As Integer
        Dim color As Integer
        Dim style As Integer
        Dim width As Integer
        Dim misc As Integer
        Dim angle As Single
        Dim style2 As Integer
        Dim length As Single
        Dim endcap As Integer
        Dim join As Integer
        Dim startcap As Integer
        Dim dashcap As Integer
        Dim transparency As Integer
        Dim default_align As Boolean
        Dim secondary_type As String
        Dim secondary_type_index As Integer
        Dim custom_start_cap_type As Integer
        Dim custom_start_cap_variant As Integer
        Dim custom_start_cap_width As Integer
        Dim custom_start_cap_height As Integer
        Dim custom_start_cap_x As Integer
        Dim custom_start_cap_y As Integer
        Dim custom_end_cap_type As Integer
        Dim custom_end_cap_variant As Integer
        Dim custom_end_cap_width As Integer
        Dim custom_end_cap_height As Integer
        Dim custom_end_cap_x As Integer
        Dim custom_end_cap_y As Integer
        Dim changed As Boolean
    End Structure

    Public Structure object_record
        Dim Left As Integer
        Dim Top As Integer
        Dim Width As Integer
        Dim Height As Integer
        Dim index As Integer
        Dim type As String
        Dim filename As String
        Dim draw_type As Short
        Dim x As Single
        Dim y As Single
        Dim x_physical As Single
        Dim y_physical As Single
        Dim caption_label As Integer
        Dim float_text As String
        Dim link_filename As String
        Dim relative_object As Integer
        Dim ip_label As Integer
        ''' <summary>
        ''' Decimal keeps a scale factor such as 0.1 exact. GDI+ calls take Single or Integer, so
        ''' drawing with it needs a conversion, and digits can be lost at that point.
        ''' </summary>
        Dim x_scale As Decimal
        Dim y_scale As Decimal
        Dim layer As Integer
        Dim angle As Integer
        Dim angle_physical As Integer
        Dim rflip As Integer
        Dim tag_bits As Integer
        Dim Active As Boolean
        Dim xoffset As Integer
        Dim yoffset As Integer
        Dim selection_bits As Integer
        Dim background As Boolean
        Dim effect As Long
        Dim type_bits As Integer
        Dim locked As Boolean
        Dim subordinate_objects As String
        Dim subordinate_labels As String
        Dim sticky As Boolean
        Dim toolset As Integer
        Dim var1 As String
        Dim var2 As String
        Dim options As Integer
    End Structure

    Public Structure page_setting
        Dim frame_scale_width As Integer
        Dim frame_scale_height As Integer
        Dim draw_scale As Single
        Dim frame_left As Integer
        Dim frame_top As Integer
        Dim landscape As Boolean
        Dim resolution_scale_factor_int As Integer
        Dim createdby As String
        Dim createdon As String
        Dim updatedby As String
        Dim updatedon As String
        Dim locked As Boolean
        Dim dgram_name As String
        Dim frame1_backcolor As Integer
        Dim link_text_color As Integer
        Dim grid_lines_color As Integer
        Dim float_text_forecolor As Integer
        Dim float_text_backcolor As Integer
        Dim dgram_page_area_ratio As Single
        Dim dgram_background_backdropbmp As Bitmap
        Dim dgram_background_backdrop As String
        Dim dgram_background_display_mode As ImageLayout
    End Structure

    ''' <summary>
    ''' Every table here has its own count and dimension fields. Nothing ties those integers to the
    ''' array's real bounds, so code that adds, removes or ReDims an entry must update the matching
    ''' pair as well.
    ''' </summary>
    Public Structure page_structure
        Dim object_table() As object_record
        Dim object_table_count As Integer
        Dim object_table_dimension As Integer
        Dim label_table() As vlabel
        Dim label_table_count As Integer
        Dim label_table_dimension As Integer
        Dim link_table() As vlink
        Dim link_table_count As Integer
        Dim link_table_dimension As Integer
        Dim link_styles_table() As link_style
        Dim link_styles_table_count As Integer
        Dim link_styles_table_dimension As Integer
        Dim Text_styles_table() As text_style
        Dim text_styles_table_count As Integer
        Dim text_styles_table_dimension As Integer
        Dim shape_table() As shape_object
        Dim shape_table_count As Integer
        Dim shape_table_dimension As Integer
        Dim script_table() As script
        Dim script_table_count As Integer
        Dim script_table_dimension As Integer
        Dim page_settings As page_setting
        Dim default_font As vlabel
        Dim backdrop As String
        Dim backdrop_drawbits As Integer
        Dim backdrop_on As Boolean
        Dim x_view_offset As Single
        Dim y_view_offset As Single
        Dim notes1 As String
        Dim notes2 As String
    End Structure

    Public Structure path_table_entry
        Dim name As String
        Dim path As GraphicsPath
        Dim path_string_table() As String
        Dim path_string_table_count As Integer
        Dim path_string_table_dimension As Integer
        Dim path_rebuild_flag As Boolean
    End Structure

    Public Structure script
        Dim name As String
        Dim width As Single
        Dim height As Single
        ''' <summary>
        ''' The pen and brush tables, path_list and path_table are all reference types. Copying a
        ''' script value copies only the references, so both copies draw with the same Pen, Brush
        ''' and GraphicsPath objects, and disposing them through one leaves the other holding
        ''' disposed objects.
        ''' </summary>
        Dim pen_table() As gp_pen
        Dim pen_table_count As Integer
        Dim brush_table() As gp_brush
        Dim brush_table_count As Integer
        Dim path_list As List(Of GraphicsPath)
        Dim path_table() As path_table_entry
        Dim path_table_count As Integer
        Dim path_table_dimension As Integer
        Dim command_table() As gp_cmd
        Dim command_table_count As Integer
        Dim alignment_table() As alignment_table_entry
        Dim alignment_table_count As Integer
        Dim copied As Boolean
        Dim revision As Double
        Dim command_table_rebuild_flag As Boolean
    End Structure

    Public Structure selection
        Dim type As Integer
        Dim ptr As Integer
        Dim left As Integer
        Dim top As Integer
        Dim width As Integer
        Dim height As Integer
        Dim visible As Boolean
        Dim color As System.Drawing.Color
        Dim transparency As Integer
        Dim angle As Integer
        Dim xoffset As Integer
        Dim yoffset As Integer
        ''' <summary>
        ''' As in shape, a copied selection shares this ancestor array with its source until one of
        ''' them is given a new array.
        ''' </summary>
        Dim ancestor() As ancestor_parameters
        Dim ancestor_count As Integer
        Dim rotated As Boolean
        Dim parent As Integer
    End Structure

    Public Structure shape_object
        Dim name As String
        Dim type As Integer
        Dim width As Integer
        Dim height As Integer
        Dim shape_variant As Integer
        Dim color1 As Integer
        Dim transparency1 As Integer
        Dim color2 As Integer
        Dim transparency2 As Integer
        Dim color3 As Integer
        Dim transparency3 As Integer
        Dim dimension1 As Integer
        Dim dimension2 As Integer
        Dim fillx1 As Integer
        Dim filly1 As Integer
        Dim fillx2 As Integer
        Dim filly2 As Integer
        Dim copied As Boolean
        Dim border_style As Integer
        Dim border_dash_cap As Integer
        Dim antialias As Integer
    End Structure

    Public Structure text_style
        Dim type As String
        Dim fontname As String
        Dim fontsize As Single
        Dim fontbold As Boolean
        Dim fontitalic As Boolean
        Dim fontunderline As Boolean
        Dim fontstrikethru As Boolean
        Dim forecolor As Integer
        Dim foretransparency As Integer
        Dim backcolor As Integer
        Dim backtransparency As Integer
        Dim changed As Boolean
    End Structure

    Public Structure tool_struct
        Dim command As String
        Dim display As String
        Dim automin As Boolean
    End Structure

    Public Structure toolset_struct
        Dim name As String
        Dim tool() As tool_struct
        Dim tool_count As Integer
        Dim dimension As Integer
    End Structure

    Public Structure url
        Dim filename As String
        Dim page As Integer
        Dim frameleft As Long
        Dim frametop As Long
    End Structure

    Public Structure vlabel
        Dim left As Single
        Dim top As Single
        Dim x As Single
        Dim y As Single
        ''' <summary>
        ''' The compass_ constants run from 1 to 5. A newly created vlabel holds 0 here, which
        ''' matches none of them.
        ''' </summary>
        Dim compass As Integer
        Dim width As Integer
        Dim height As Integer
        Dim index As Integer
        Dim caption As String
        Dim fontname As String
        Dim fontsize As Single
        Dim fontbold As Boolean
        Dim fontitalic As Boolean
        Dim fontunderline As Boolean
        Dim fontstrikethru As Boolean
        Dim forecolor As Integer
        Dim foretransparency As Integer
        Dim relative_object As Integer
        Dim type As Integer
        Dim backcolor As Integer
        Dim backtransparency As Integer
        Dim backstyle As Integer
        Dim borderstyle As Integer
        Dim label_tag As Integer
        Dim visible As Boolean
        Dim active As Boolean
        Dim locked As Boolean
        Dim angle As Integer
        Dim angle_physical As Integer
        Dim xoffset As Integer
        Dim yoffset As Integer
        Dim selection_bits As Integer
        Dim layer As Integer
        Dim text_style As String
    End Structure

    Public Structure vlink
        Dim active As Boolean
        Dim index As Integer
        Dim obj1 As Integer
        Dim obj2 As Integer
        Dim type As String
        Dim host1_label_no As Integer
        Dim host2_label_no As Integer
        Dim ip1_label_no As Integer
        Dim ip2_label_no As Integer
        Dim comment1 As String
        Dim comment2 As String
        Dim x_offset1 As Single
        Dim y_offset1 As Single
        Dim x_offset2 As Single
        Dim y_offset2 As Single
        Dim node_list As String
        Dim termination1_selected As Boolean
        Dim termination1_left As Single
        Dim termination1_top As Single
        Dim termination2_selected As Boolean
        Dim termination2_left As Single
        Dim termination2_top As Single
        Dim termination1_sticky As Boolean
        Dim termination2_sticky As Boolean
        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim style_table_index As Integer
        Dim style_table_index2 As Integer
        Dim align As Boolean
        Dim layer As Integer
        Dim pt_count As Integer
        ''' <summary>
        ''' This is Nothing until allocated. pt_count is stored separately and does not follow the
        ''' array's length.
        ''' </summary>
        Dim pt() As Point
    End Structure

#End Region

End Module
End Namespace
