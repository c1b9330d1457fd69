' Runs a preferences dialog. OK writes the language combo's text to the per-user VB settings store
' and closes the form. Cancel closes it and, when CurrentSelection converts to True, asks main to
' restore the previous units. SaveSettings and ReloadSettings call those same two handlers from
' code. Editing the time-out box sets Prefs_Changed, and ResetDefaults copies the first Check1
' box's state into display_flag; results reach other code through these shared names rather than
' return values.
Imports Microsoft.Win32
Imports Microsoft
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Namespace Preferences
Partial Friend Class PreferencesForm

    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' ANSI entry points of the Win32 registry API, with 32-bit Integer key handles; each returns a
    ''' Win32 status code, zero on success.
    ''' </summary>
    Private Declare Function RegCreateKey Lib "advapi32.dll" Alias "RegCreateKeyA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
    Private Declare Function RegSetValue Lib "advapi32.dll" Alias "RegSetValueA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal dwType As Integer, ByVal lpData As String, ByVal cbData As Integer) As Integer

    Dim PrefHelpFilePath As Object
    ''' <summary>
    ''' Late-bound Object that Cancel_btn_Click converts to Boolean, so it must hold Nothing, a
    ''' Boolean, or a value convertible to one.
    ''' </summary>
    Public CurrentSelection As Object

    Public ActiveContext As Object
    Dim initialization_completed As Object

    Dim CurrentControlPercent As Integer
    Dim SizeControlPercent As Integer
    Dim GroupLeftPercent As Integer
    Dim FirstTimeThrough As Boolean

    Dim BorderThickness As Integer
    Dim GridBorderHeight As Integer

    Private Sub Refresh_tooldefs_btn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Edit_tooldefs_btn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Cancel_btn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel_btn.Click

        Me.Close()
        ' Me.Close does not end this method, so the revert still runs after the form closes; a
        ' Nothing CurrentSelection converts to False and skips it.
        If CurrentSelection Then
            main.Revert_to_previous_units()
        End If

    End Sub

    Private Sub f1prefs_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Static, so the flag survives between activations of this form; it starts as Nothing,
        ' which compares unequal to True, so the first activation goes through.
        Static Initializing As Object

        On Error GoTo ErrHandler


        If Initializing = True Then
            Exit Sub
        End If
        Initializing = True


        ' The guard around this call stops a nested Activated call made during the update from
        ' repeating it.
        Me.Update()


        Initializing = False
        Exit Sub

ErrHandler:

        ' An error jumps past the reset, so Initializing stays True and every later activation
        ' returns at once.
        Resume LeaveFast

LeaveFast:
    End Sub

    Private Sub f1prefs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Static Initializing As Boolean

        If Initializing = True Then
            Exit Sub
        End If
        Initializing = True

        Initializing = False

    End Sub

    Private Sub OK_btn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK_btn.Click

        Dim language As Object = Language_Combo.Text


        ' Interaction.SaveSetting stores the value under the per-user "VB and VBA Program
        ' Settings" registry key, in application DrawBasic, section Units, key Language; an empty
        ' combo stores an empty string.
        SaveSetting("DrawBasic", "Units", "Language", language)

        ' Set before Close, so any closing handlers already see "f1prefs".
        called_from = "f1prefs"

        Me.Close()
        Exit Sub

ErrHandler:

        MsgBox("Error in OK Button")

flush:

    End Sub

    Private Sub Show_index_chk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub f1prefs_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Public Sub SaveSettings()

        OK_btn_Click(OK_btn, New System.EventArgs())

    End Sub


    Public Sub ReloadSettings()

        ' Runs the full Cancel path, so reloading closes the form and may revert units rather than
        ' re-reading stored values.
        Cancel_btn_Click(Cancel_btn, New System.EventArgs())

    End Sub

    Public Sub OnManualProxyCheckChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub proxy_ports_lst_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub proxy_ports_lst_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Public Sub ResetDefaults()

        ' CheckState values are 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
        display_flag = Check1(0).CheckState

    End Sub

    Public Sub LoadToolsets()


    End Sub

    ''' <summary>
    ''' An empty function body returns the Short default of 0.
    ''' </summary>
    Public Function ReadSettingValue(ByRef NewFileName As Object) As Short

    End Function

    Public Function ReadStatusCode(ByRef NewFileName As Object) As Short

    End Function

    Private Sub HandleEnterKey(ByRef KeyAscii As Short)

    End Sub

    Private Sub Frame1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub _SSTab1_TabPage1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub _SSTab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Private Sub port_txt_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Help_btn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub menu_lang_combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Private Sub time_out_txt_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Runs on any text change, including ones made from code, and stores the string "True"
        ' rather than a Boolean.
        Prefs_Changed = "True"


    End Sub

    Private Sub f1prefs_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)

    End Sub

    Public Sub SetToolsetIndex(ByVal index As Integer)

    End Sub

    Private Sub En_auto_updates_chk_CheckedChanged2(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Keys.Enter is 13, so this matches the carriage-return character produced by the Enter
        ' key.
        If e.KeyChar = ChrW(Keys.Enter) Then

        End If

    End Sub

    Private Sub DataGridView1_RowPrePaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView1.RowPrePaint

    End Sub

    Private Sub toolset_combo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridView1_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellLeave

    End Sub


End Class
End Namespace
