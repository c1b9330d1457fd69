' Manages licensing for the application through one form. On load it reads the user's language
' file into the memresstring table and relabels the form from it. It then runs hardwareid.exe,
' which writes hardwareid.txt beside the executable, and shows that file's first line as the
' hardware ID. If the command line contains a dot, it is treated as a license file to install,
' after which the process ends. The buttons check the hardware ID and name, then turn the same
' fields into a purchase URL, clipboard text or an .nld file. populate_memresstring must run
' before any loadresstring call, and argextract and populate_file1 hand back their results through
' arg and File1_lst.
Imports System.IO

Public Class LicenseMgrForm


    ''' <summary>
    ''' Shown after resource string 22 in the About box.
    ''' </summary>
    Dim ver As String = "1.9"
    Dim table As DataTable
    ''' <summary>
    ''' argextract fills this from index 1 upward; index 0 is never written.
    ''' </summary>
    Dim arg(10) As String
    Dim argn As Integer
    ''' <summary>
    ''' Lines that follow the section header in the language file, stored from index 1;
    ''' loadresstring(n) returns entry n.
    ''' </summary>
    Dim memresstring(50) As String
    Dim lang As String
    ''' <summary>
    ''' Taken from the third line of the language file; "-" becomes "EN". It fills the language part
    ''' of the purchase URLs.
    ''' </summary>
    Dim country_shortcode As String

    Private Sub LicenseMgrForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myfilename, mykeys, update_filename, updatepath, mycommand As String

        Dim c As DataColumn
        Dim idx, myidx, mypos As Integer
        Dim drow As DataRow
        Dim mylocal_hardwareid, myhardwareid_file As String

        ' The stored language name is also the base name of the language file, e.g. "English
        ' (United Kingdom).txt".
        lang = GetSetting("netpadpro", "User Preferences", "language", "English (United Kingdom)")
        ' Must run before internationalise, which reads every label from the table this fills.
        populate_memresstring()
        internationalise()

        mycommand = ""
        Try
            'run hardwareid to get the HWID
            mycommand = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "hardwareid.exe" & ControlChars.Quote & " -q"
            ' Waits up to 10 seconds for hardwareid.exe so hardwareid.txt exists before it is
            ' read; after the timeout, loading goes on with whatever file is present.
            Shell(mycommand, AppWinStyle.MinimizedNoFocus, True, 10000)
            Application.DoEvents()
        Catch ex As Exception
            MsgBox("Shell " & mycommand & " :Failed")
        End Try

        table = New DataTable

        'Create column
        idx = 1
        Do While idx <= 3
            c = New DataColumn
            c.DataType = Type.GetType("System.String")
            table.Columns.Add(c)
            idx = idx + 1
        Loop

        'Create rows
        idx = 1
        Do While idx <= 16
            drow = table.NewRow()
            table.Rows.Add(drow)
            idx = idx + 1
        Loop

        mykeys = "#|Name|Hardware ID"
        argextract(mykeys, "|")
        ' If reading the file below throws, this text is what the license-file name check compares
        ' against.
        mylocal_hardwareid = "Click the Get button"

        Try
            myhardwareid_file = Application.StartupPath & "\hardwareid.txt"
            If My.Computer.FileSystem.FileExists(myhardwareid_file) Then
                Dim f2tream As New System.IO.FileStream(myhardwareid_file, FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim reader2 As New System.IO.StreamReader(f2tream)
                ' Only the first line is used. The whole line is displayed, and argextract also
                ' splits it into arg.
                mylocal_hardwareid = reader2.ReadLine()
                argextract(mylocal_hardwareid, " ")
                reader2.Close()
            Else
                mylocal_hardwareid = loadresstring(19)
            End If
            hardware_id_txt.Text = mylocal_hardwareid

        Catch ex As Exception
            MsgBox("Exception reading hardwareid.txt")
        End Try

        'check for supplied command line hardware_id.license file parameter
        myidx = InStrRev(Command(), ".")
        If myidx > 0 Then
            Try
                Application.DoEvents()
                ' Dropping everything from the last dot removes the extension.
                update_filename = Strings.Left(Command(), myidx - 1)
                update_filename = update_filename.Replace(ControlChars.Quote, "")
                update_filename = update_filename.Replace("%20", " ")
                'strip off the path
                mypos = InStrRev(update_filename, "\")
                If mypos > 0 Then
                    update_filename = Mid(update_filename, mypos + 1)
                End If
                'strip off any duplicate counter
                mypos = InStrRev(update_filename, "[")
                If mypos > 0 Then
                    update_filename = Strings.Left(update_filename, mypos - 1)
                End If

                ' The destination name is fixed before the leading text and prefix are stripped.
                ' Example: "C:\dl\pad 2_ABC123[1].license" gives "pad 2_ABC123.license" here, then
                ' "2_ABC123" and finally "ABC123" for the check.
                updatepath = AppDomain.CurrentDomain.BaseDirectory & update_filename & ".license"

                'strip off any leading text eg: network_notepad_2
                mypos = InStrRev(update_filename, " ")
                If mypos > 0 Then
                    update_filename = Mid(update_filename, mypos + 1)
                End If

                'strip off any number_ or uffffff
                mypos = InStrRev(update_filename, "_")
                If mypos > 0 Then
                    update_filename = Mid(update_filename, mypos + 1)
                End If

                'check that the hardware id matches the license file name
                If update_filename <> Strings.Right(mylocal_hardwareid, Len(update_filename)) Then
                    If MsgBox(loadresstring(24) & " " & Strings.Right(mylocal_hardwareid, Len(update_filename)) & " " & loadresstring(25) & " " & update_filename & " " & loadresstring(26), MsgBoxStyle.OkCancel, loadresstring(27) & " (HardwareID=" & mylocal_hardwareid & ")") = MsgBoxResult.Cancel Then End
                End If

                If (myidx > 0) Then
                    myfilename = Command().Replace(ControlChars.Quote, "")
                    MsgBox(loadresstring(28) & vbNewLine & vbNewLine & "(" & loadresstring(29) & " " & myfilename & " " & loadresstring(30) & " " & updatepath & ")")
                    Try
                        'try rename any old renewal license files that may exist
                        populate_file1(AppDomain.CurrentDomain.BaseDirectory, "*.license")
                        For idx = 0 To File1_lst.Items.Count - 1
                            My.Computer.FileSystem.MoveFile(File1_lst.Items(idx).ToString, Strings.Left(File1_lst.Items(idx).ToString, InStrRev(File1_lst.Items(idx).ToString, ".")) & "nnl", True)
                        Next
                    Catch ex As Exception
                        MsgBox("There was an error when trying to rename an old license file. Click OK to continue anyway.")
                    End Try

                    ' With ThrowException, cancelling the copy dialog lands in the Catch and shows
                    ' message 32.
                    My.Computer.FileSystem.CopyFile(myfilename, updatepath, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)

                    MsgBox(loadresstring(31))

                End If
            Catch ex As Exception
                MsgBox(loadresstring(32))
            End Try

            ' The process ends whether the install succeeded or failed, so the form is never shown
            ' for a command-line install.
            If (myidx > 0) Then End

        End If
    End Sub

    ''' <summary>
    ''' Splits remaining on seperater into arg(1), arg(2), and so on, and sets argn to the number of
    ''' pieces. A quoted run is kept whole, with its quotes. Example: "#|Name|Hardware ID" with "|"
    ''' gives "#", "Name" and "Hardware ID", with argn = 3.
    ''' </summary>
    Public Sub argextract(ByVal remaining As String, ByVal seperater As String)
        Dim idx As Integer

        idx = 1
        Do
            'trim leading and training white spaces
            If (seperater = " ") Then
                remaining = Trim(remaining)
            End If
            ' With no closing quote, the rest of the string becomes one piece.
            If (Strings.Left(remaining, 1) = ControlChars.Quote) Then
                If (InStr(2, remaining, ControlChars.Quote) = 0) Then
                    arg(idx) = remaining
                    remaining = ""
                    idx = idx + 1
                Else
                    ' The piece ends at the closing quote. Only with a space separator does the
                    ' Trim on the next pass remove the gap after it.
                    arg(idx) = Strings.Left(remaining, InStr(2, remaining, ControlChars.Quote))
                    idx = idx + 1
                    If (InStr(2, remaining, ControlChars.Quote) < Len(remaining)) Then
                        remaining = Mid(remaining, InStr(2, remaining, ControlChars.Quote) + 1)
                    Else
                        remaining = ""
                    End If
                End If
            Else
                If (InStr(remaining, seperater) > 0) Then
                    arg(idx) = Strings.Left(remaining, InStr(remaining, seperater) - 1)
                    idx = idx + 1
                    remaining = Mid(remaining, InStr(remaining, seperater) + Len(seperater))
                Else
                    arg(idx) = remaining
                    remaining = ""
                    idx = idx + 1
                End If
            End If
        Loop While Len(remaining) > 0

        ' The loop ends only when remaining is empty, so argn ends as idx - 1. An empty input
        ' still yields one empty piece, with argn = 1.
        arg(idx) = remaining

        'if last char is a seperater then dont add null arg  
        If (remaining = "") Then
            argn = idx - 1
        Else
            argn = idx
        End If
        'clear any left over args from previous command
        idx = argn + 1
        Do While idx <= 10
            arg(idx) = ""
            idx = idx + 1
        Loop

    End Sub
    Public Function Get_Network_Notepad_User_ApplicationData_Folder() As String

        Dim updatepath As String

        ' Path under the roaming application data folder, with no trailing backslash.
        updatepath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Example Author\Network Notepad Pro"

        Get_Network_Notepad_User_ApplicationData_Folder = updatepath

    End Function
    Private Sub InstallALicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_install_lic.Click
        Dim mynewfilename, myextension, yy As String
        Dim myidx As Integer

        OpenFileDialog1.Title = loadresstring(16)

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = loadresstring(17)
        OpenFileDialog1.DefaultExt = ".nnl"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            yy = OpenFileDialog1.FileName
            myextension = Path.GetFileName(yy)
            ' The base name runs up to the first dot: "ABC.v2.nnl" becomes "ABC.license" in the
            ' program folder.
            mynewfilename = Strings.Left(myextension, InStr(myextension, ".") - 1) & ".license"
            yy = AppDomain.CurrentDomain.BaseDirectory & mynewfilename

            Try
                'try rename any old renewal license file
                populate_file1(AppDomain.CurrentDomain.BaseDirectory, "*.license")
                For myidx = 0 To File1_lst.Items.Count - 1
                    My.Computer.FileSystem.MoveFile(File1_lst.Items(myidx).ToString, Strings.Left(File1_lst.Items(myidx).ToString, InStrRev(File1_lst.Items(myidx).ToString, ".")) & "nnl", True)
                Next
            Catch ex As Exception
                MsgBox("There was an error when trying to rename an old license file. Click OK to continue anyway.")
            End Try

            Try
                ' With DoNothing, cancelling the copy dialog raises no error, so the success
                ' message and End still follow.
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, yy, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                MsgBox(loadresstring(18))
                End
            Catch ex As Exception
                MsgBox(loadresstring(32))
            End Try

        End If

    End Sub

    ''' <summary>
    ''' End stops the process at once; form closing events do not run.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_exit.Click

        End

    End Sub

    Private Sub Link_lbl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_lbl.LinkClicked
        Dim myurl As String
        myurl = "http://www.vendor.example/Pro1.1/" & country_shortcode & "/purchase.html#MultipleLicenses"
        ' Opens the URL with the default browser through the shell; country_shortcode selects the
        ' page.
        System.Diagnostics.Process.Start(myurl)

    End Sub

    ''' <summary>
    ''' Works in a pair with MouseUp. This half clears the box, shows a busy cursor and waits up to
    ''' 10 seconds for hardwareid.exe, so the file is fresh when MouseUp reads it.
    ''' </summary>
    Private Sub Button3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles get_btn.MouseDown

        Dim mycommand As String
        On Error GoTo err38

        hardware_id_txt.Text = ""
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        Application.DoEvents()

        'run hardwareid to get the HWID
        mycommand = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "hardwareid.exe" & ControlChars.Quote & " -q"
        Shell(mycommand, AppWinStyle.MinimizedNoFocus, True, 10000)

        Exit Sub

err38:
        MsgBox("Failed to run hardwareid.exe -q at button3_mousedown()")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Reads the first line of hardwareid.txt into the box and restores the cursor set in
    ''' MouseDown.
    ''' </summary>
    Private Sub Button3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles get_btn.MouseUp
        Dim hid, myhardwareid_file As String

        On Error GoTo err39

        myhardwareid_file = Application.StartupPath & "\hardwareid.txt"

        If My.Computer.FileSystem.FileExists(myhardwareid_file) Then
            Dim f2tream As New System.IO.FileStream(myhardwareid_file, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim reader2 As New System.IO.StreamReader(f2tream)
            hid = reader2.ReadLine()
            argextract(hid, " ")
            reader2.Close()
        Else
            hid = loadresstring(19)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

        hardware_id_txt.Text = hid
        Exit Sub

err39:
        MsgBox("Error in LicenseMgrForm button3_mouseup(): " & Err.Number & " " & Err.Description)

        Exit Sub

    End Sub

    Private Sub buynow_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buynow_btn.Click
        Dim myurl As String
        Dim hid, name, org, options As String

        ' The ID must be exactly 24 characters with no spaces, so placeholder text such as "Click
        ' the Get button" is rejected.
        hid = hardware_id_txt.Text
        name = Username_txt.Text.Replace(" ", "%20")
        org = Orgname_txt.Text.Replace(" ", "%20")
        'validate we have enough data to produce a license
        If (Len(hid) <> 24) Or (InStr(hid, " ") > 0) Then
            MsgBox(loadresstring(20))
            Exit Sub
        End If
        If (Len(name) < 1) Then
            MsgBox(loadresstring(21))
            Exit Sub
        End If

        If (Len(org) > 0) Then
            name = name & ", " & org
        End If

        If (auto_update_dis_chk.Checked = True) Then
            options = "1"
        Else
            options = "0"
        End If

        name = name & ", Options: " & options
        ' Name and organisation come straight from the text boxes through Uri.EscapeDataString.
        ' OPTIONS is "1" when the auto-update box is checked.
        myurl = "http://www.vendor.example/buttonselect.aspx?NAME=" & Uri.EscapeDataString(Username_txt.Text) & "&ORG=" & Uri.EscapeDataString(Orgname_txt.Text) & "&HID=" & hid & "&OPTIONS=" & options & "&LANG=" & country_shortcode
        System.Diagnostics.Process.Start(myurl)

    End Sub

    Private Sub copy_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copy_btn.Click
        Dim copytoclip, hid, email, org, options As String
        Dim myqty As Integer

        hid = hardware_id_txt.Text
        email = Username_txt.Text
        org = Orgname_txt.Text
        If (auto_update_dis_chk.Checked = True) Then
            options = "1"
        Else
            options = "0"
        End If

        'validate we have enough data to produce a license
        If (Len(hid) <> 24) Or (InStr(hid, " ") > 0) Then
            MsgBox(loadresstring(20))
            Exit Sub
        End If

        If (Len(email) < 1) Then
            MsgBox(loadresstring(21))
            Exit Sub
        End If

        Clipboard.Clear()

        ' Uses the same resource labels 3 to 6 as the form fields, one per line, then a quantity
        ' line.
        copytoclip = loadresstring(3) & " " & Username_txt.Text & vbNewLine
        copytoclip = copytoclip & loadresstring(4) & " " & Orgname_txt.Text & vbNewLine
        copytoclip = copytoclip & loadresstring(5) & " " & hardware_id_txt.Text & vbNewLine
        copytoclip = copytoclip & loadresstring(6) & " " & options & vbNewLine
        myqty = 1
        ' Str(1) gives " 1", with a leading space for the sign, and Trim removes it.
        copytoclip = copytoclip & "QTY: " & Trim(Str(myqty))


        Clipboard.SetText(copytoclip)

    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click

        Dim hid, email, file_path, org, options As String

        On Error GoTo err42

        hid = hardware_id_txt.Text
        email = Username_txt.Text
        org = Orgname_txt.Text
        If (auto_update_dis_chk.Checked = True) Then
            options = "1"
        Else
            options = "0"
        End If

        'validate we have enough data to produce a license
        If (Len(hid) <> 24) Or (InStr(hid, " ") > 0) Then
            MsgBox(loadresstring(20))
            Exit Sub
        End If

        If (Len(email) < 1) Then
            MsgBox(loadresstring(21))
            Exit Sub
        Else
            SaveFileDialog1.Title = loadresstring(33)

            ' The file name defaults to the user name plus ".nld" in Documents.
            SaveFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            SaveFileDialog1.Filter = loadresstring(34)
            SaveFileDialog1.FileName = email & ".nld"
            SaveFileDialog1.DefaultExt = ".nld"

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                file_path = SaveFileDialog1.FileName

                ' FileMode.Create replaces any existing file. The four lines match the clipboard
                ' text, without the QTY line.
                Dim f1tream As New System.IO.FileStream(file_path, FileMode.Create)
                Dim output As New System.IO.StreamWriter(f1tream)
                output.WriteLine(loadresstring(3) & " " & Username_txt.Text)
                output.WriteLine(loadresstring(4) & " " & Orgname_txt.Text)
                output.WriteLine(loadresstring(5) & " " & hardware_id_txt.Text)
                output.WriteLine(loadresstring(6) & " " & options)
                output.Close()
                MsgBox(loadresstring(35))
            End If


        End If
        Exit Sub

err42:
        MsgBox(loadresstring(36) & " " & Err.Number & " " & Err.Description)
        Exit Sub

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_about.Click
        MsgBox(loadresstring(22) & " " & ver)
    End Sub

    Public Sub populate_memresstring()
        Dim idx, readline As Integer
        Dim logline As String
        Dim licensemgr_section As Boolean = False
        On Error GoTo err69

        ' The language file lives under the common application data folder and is named after
        ' lang.
        logline = Get_Network_Notepad_Common_ApplicationData_Folder() & "\" & lang & ".txt"


        'if file exists then 
        If My.Computer.FileSystem.FileExists(logline) Then
            Dim f2tream As New System.IO.FileStream(logline, FileMode.Open, FileAccess.Read, FileShare.Read)
            ' Encoding.Default reads the file in the system's ANSI code page.
            Dim reader2 As New System.IO.StreamReader(f2tream, System.Text.Encoding.Default)
            idx = 1
            readline = 1
            Do While reader2.EndOfStream = False
                logline = reader2.ReadLine()
                If (licensemgr_section = True) Then
                    memresstring(idx) = logline
                    idx = idx + 1
                End If
                If (LCase(logline) = "[ license manager section ]") Then
                    licensemgr_section = True
                End If
                ' The third physical line is read as the country code, whatever section it falls
                ' in.
                If (readline = 3) Then
                    country_shortcode = logline
                End If
                readline = readline + 1
            Loop
            reader2.Close()
        Else
            'file not found
            MsgBox("Error: Cannot find language file: " & logline)
        End If

        ' If the file is missing, country_shortcode stays Nothing and concatenates as an empty
        ' string. A section longer than 50 lines overflows the array and jumps to err69, skipping
        ' this step.
        If (country_shortcode = "-") Then
            country_shortcode = "EN"
        End If

        Exit Sub

err69:
        MsgBox("Error in populate_memresstring(): " & Err.Number & " " & Err.Description)

    End Sub

    Public Function Get_Network_Notepad_Common_ApplicationData_Folder() As String

        Dim updatepath As String

        updatepath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Example Author\Network Notepad Professional"

        Get_Network_Notepad_Common_ApplicationData_Folder = updatepath

    End Function

    Public Function loadresstring(ByVal myindex As Integer) As String

        ' Unfilled slots return Nothing, which shows as blank text; an index outside 0 to 50
        ' throws.
        loadresstring = memresstring(myindex)

    End Function

    Public Sub internationalise()
        ' The section's lines must follow this fixed order: entries 1 to 15 label the form and
        ' menus, and entry 37 labels the buy button.
        Me.Text = loadresstring(1)
        GroupBox1.Text = loadresstring(2)
        user_name_lbl.Text = loadresstring(3)
        org_name_lbl.Text = loadresstring(4)
        hid_lbl.Text = loadresstring(5)
        lic_opt_lbl.Text = loadresstring(6)
        auto_update_dis_chk.Text = loadresstring(7)
        To_order_more_lbl.Text = loadresstring(8)
        get_btn.Text = loadresstring(9)
        copy_btn.Text = loadresstring(10)
        Save_btn.Text = loadresstring(11)
        menu_file.Text = loadresstring(12)
        menu_install_lic.Text = loadresstring(13)
        menu_about.Text = loadresstring(14)
        menu_exit.Text = loadresstring(15)
        Link_lbl.Text = "http://www.vendor.example/Pro1.1/" & country_shortcode & "/purchase.html#MultipleLicenses"
        buynow_btn.Text = loadresstring(37)

    End Sub

    ''' <summary>
    ''' Lists the full paths of top-level files matching pathpattern into File1_lst, which the
    ''' install code uses as scratch. If the folder does not exist the list is not cleared, so
    ''' earlier entries remain.
    ''' </summary>
    Public Sub populate_file1(ByVal path As String, ByVal pathpattern As String)
        Dim s As String

        If My.Computer.FileSystem.DirectoryExists(path) Then
            File1_lst.Items.Clear()
            For Each s In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchTopLevelOnly, pathpattern)
                File1_lst.Items.Add(s)

            Next

        End If

    End Sub

    Private Sub menu_open_folder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_open_folder.Click

        ' Opens the program folder in the shell's file browser.
        System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory)

    End Sub
End Class
