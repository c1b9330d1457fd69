<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the License Manager does, each run as a user runs the program (see LicenseManagerHarness); the
''' methods named ...Body run inside it.
''' </summary>
Public Class LicenseManagerTests
    ''' <summary>The language file as installed, where the License Manager reads it; Strings(n) is string n.</summary>
    Private Shared ReadOnly Strings As String() = File.ReadAllLines(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Example Author", "Network Notepad Professional", "English (United Kingdom).txt")).SkipWhile(Function(l) l <> "[ license manager section ]").ToArray()

    ''' <summary>
    ''' Runs the folder's own hardware ID tool with -q and waits for it to end. It then reads the
    ''' first line of the hardwareid.txt found there, so the tests compare against the file the
    ''' child program reads.
    ''' </summary>
    Private Shared Function HardwareId(ByVal folder As String) As String
        Using tool = Process.Start("mono", """" & Path.Combine(folder, "hardwareid.exe") & """ -q")
            tool.WaitForExit()
        End Using
        Return File.ReadAllLines(Path.Combine(folder, "hardwareid.txt"))(0)
    End Function

    ''' <summary>
    ''' Calls the control's non-public On... method by reflection, so its handlers run as they would
    ''' for real input, with no mouse or key involved.
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal name As String, ByVal args As EventArgs)
        control.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {args})
    End Sub

    Private Shared Sub FillRequest()
        Window.Username_txt.Text = "Ann Example"
        Window.Orgname_txt.Text = "Example Org"
    End Sub

    ''' <summary>Runs argextract on a form that is not shown, and gives arg(1..argn) and arg(argn+1..10).</summary>
    Private Shared Function ArgExtract(ByVal form As LicenseMgrForm, ByVal text As String, ByVal separator As String) As String()()
        ' argextract leaves its result in fields, so the private arg array and argn count are read
        ' back by reflection after the call.
        form.argextract(text, separator)
        Dim field = Function(name As String) GetType(LicenseMgrForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
        Dim args = DirectCast(field("arg"), String())
        Dim argn = CInt(field("argn"))
        ' arg(0) is skipped, so the first array holds the argn fields found and the second holds
        ' every slot beyond them. For "a|b|", argn is 2, which gives {"a", "b"}.
        Return {args.Skip(1).Take(argn).ToArray(), args.Skip(argn + 1).ToArray()}
    End Function

    <Fact>
    Public Sub ArgExtractFollowsItsSplittingRules()
        ' The form is built but never shown. A quoted phrase stays one field and keeps its quotes,
        ' and an unclosed quote runs to the end. Spaces around fields add nothing, two pipes give
        ' an empty field and a trailing pipe does not. Empty text gives one empty field with
        ' blanks after it.
        Using form As New LicenseMgrForm
            Assert.Equal({"#", "Name", "Hardware ID"}, ArgExtract(form, "#|Name|Hardware ID", "|")(0))
            Assert.Equal({"""a b""", "c"}, ArgExtract(form, "  ""a b""   c  ", " ")(0))
            Assert.Equal({"""a b c"}, ArgExtract(form, """a b c", " ")(0))
            Assert.Equal({"a", "", "b"}, ArgExtract(form, "a||b", "|")(0))
            Assert.Equal({"a", "b"}, ArgExtract(form, "a|b|", "|")(0))
            Dim shorter = ArgExtract(form, "", "|")
            Assert.Equal({""}, shorter(0))
            Assert.All(shorter(1), Sub(leftover) Assert.Equal("", leftover))
        End Using
    End Sub

    <Fact>
    Public Sub StartShowsTheLanguageFilesCaptionsAndTheHardwareId()
        RunBody("Tests.LicenseManagerTests.StartBody")
    End Sub

    Public Shared Sub StartBody()
        ' Strings starts at the section header line, so Strings(0) is the header and Strings(n) is
        ' the nth line below it.
        Assert.Equal(Strings(1), Window.Text)
        Assert.Equal(Strings(9), Window.get_btn.Text)
        Assert.Equal(Strings(37), Window.buynow_btn.Text)
        ' StartupPath is the fresh program folder, so the box must show the first line of that
        ' folder's hardwareid.txt.
        Assert.Equal(File.ReadAllLines(Path.Combine(Application.StartupPath, "hardwareid.txt"))(0), Window.hardware_id_txt.Text)
    End Sub

    <Fact>
    Public Sub WithoutTheHardwareIdToolTheBoxShowsString19()
        Dim folder = NewProgramFolder()
        ' With the tool removed the window still opens: the output must carry ":Failed" and the
        ' body must still run.
        File.Delete(Path.Combine(folder, "hardwareid.exe"))
        Dim result = Run(folder, "", {}, "Tests.LicenseManagerTests.NoHardwareIdBody")
        Assert.Contains(":Failed", result.Output)
        Assert.Contains("BODY RETURNED", result.Output)
    End Sub

    Public Shared Sub NoHardwareIdBody()
        Assert.Equal(Strings(19), Window.hardware_id_txt.Text)
    End Sub

    <Fact>
    Public Sub CommandLineInstallsTheLicenseUnderItsNameAndEnds()
        Dim folder = NewProgramFolder()
        Dim download = Directory.CreateDirectory(Path.Combine(folder, "download")).FullName
        ' The characters from index 20 on make the license name match this machine, unlike the
        ' ZZZZ name in the next test.
        Dim tail = HardwareId(folder).Substring(20)
        File.WriteAllText(Path.Combine(download, "pre_" & tail & "[1].license"), "new license")
        File.WriteAllText(Path.Combine(folder, "old.license"), "old license")
        File.WriteAllText(Path.Combine(folder, "old.nnl"), "older license")

        ' The path goes in with backslashes; MONO_IOMAP, set by the harness, lets Mono resolve it.
        ' The two OKs answer the two messages checked below.
        Dim result = Run(folder, """" & Path.Combine(download, "pre_" & tail & "[1].license").Replace("/", "\") & """", {"OK", "OK"})

        Assert.Contains(": " & Strings(28), result.Output)
        Assert.Contains(": " & Strings(31), result.Output)
        ' The "[1]" suffix of the download is dropped from the installed name. old.license is
        ' renamed to .nnl, replacing the older old.nnl, and no longer exists.
        Assert.Equal("new license", File.ReadAllText(Path.Combine(folder, "pre_" & tail & ".license")))
        Assert.Equal("old license", File.ReadAllText(Path.Combine(folder, "old.nnl")))
        Assert.False(File.Exists(Path.Combine(folder, "old.license")))
    End Sub

    <Fact>
    Public Sub ALicenseForAnotherHardwareIdAsksFirst()
        ' Cancel on the first question keeps the license out, while OK installs it under its own
        ' name.
        For Each answer In {"Cancel", "OK"}
            Dim folder = NewProgramFolder()
            Dim source = Path.Combine(folder, "download", "network_notepad_2 pre_ZZZZ.license")
            Directory.CreateDirectory(Path.GetDirectoryName(source))
            File.WriteAllText(source, "other license")

            Dim result = Run(folder, """" & source.Replace("/", "\") & """", {answer, "OK", "OK"})

            ' The question pairs Strings(27) and this machine's full ID with Strings(24). It also
            ' names the license's tail ZZZZ between Strings(25) and Strings(26).
            Assert.Contains(Strings(27) & " (HardwareID=" & HardwareId(folder) & "): " & Strings(24), result.Output)
            Assert.Contains(Strings(25) & " ZZZZ " & Strings(26), result.Output)
            Assert.Equal(answer = "OK", File.Exists(Path.Combine(folder, "network_notepad_2 pre_ZZZZ.license")))
        Next
    End Sub

    <Fact>
    Public Sub InstallMenuCopiesTheChosenFileInAndEnds()
        Dim folder = NewProgramFolder()
        Dim chosen = Path.Combine(folder, "download", "renewal.2.nnl")
        Directory.CreateDirectory(Path.GetDirectoryName(chosen))
        File.WriteAllText(chosen, "renewal")
        File.WriteAllText(Path.Combine(folder, "old.license"), "old license")

        ' The first answer is the path picked in the file dialog; the second is the OK for the
        ' message after it.
        Dim result = Run(folder, "", {chosen, "OK"}, "Tests.LicenseManagerTests.InstallMenuBody")

        ' Installing ends the program with End inside the body, so BODY RETURNED never prints.
        Assert.DoesNotContain("BODY RETURNED", result.Output)
        Assert.Contains("FILE DIALOG " & Strings(16), result.Output)
        Assert.Contains(": " & Strings(18), result.Output)
        ' Everything from the first dot on is dropped: renewal.2.nnl installs as renewal.license,
        ' and old.license becomes old.nnl.
        Assert.Equal("renewal", File.ReadAllText(Path.Combine(folder, "renewal.license")))
        Assert.True(File.Exists(Path.Combine(folder, "old.nnl")))
    End Sub

    Public Shared Sub InstallMenuBody()
        Window.menu_install_lic.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenFolderOpensTheProgramFolder()
        Dim result = RunBody("Tests.LicenseManagerTests.OpenFolderBody")
        ' The shellopen stub set up by the harness records each opened path in opened.log. The
        ' folder is opened with a trailing slash.
        Assert.Equal({result.Folder & "/"}, File.ReadAllLines(result.OpenedLog))
    End Sub

    Public Shared Sub OpenFolderBody()
        Window.menu_open_folder.PerformClick()
    End Sub

    <Fact>
    Public Sub AboutShowsVersion19()
        Assert.Contains(": " & Strings(22) & " 1.9", RunBody("Tests.LicenseManagerTests.AboutBody").Output)
    End Sub

    Public Shared Sub AboutBody()
        Window.menu_about.PerformClick()
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Exit ends the process with End while the body runs, so neither BODY RETURNED nor BODY
        ' FAILED appears.
        Assert.DoesNotContain("BODY", Run(NewProgramFolder(), "", {}, "Tests.LicenseManagerTests.ExitBody").Output)
    End Sub

    Public Shared Sub ExitBody()
        Window.menu_exit.PerformClick()
    End Sub

    <Fact>
    Public Sub GetRereadsTheHardwareIdOnRelease()
        RunBody("Tests.LicenseManagerTests.GetBody")
    End Sub

    Public Shared Sub GetBody()
        Dim idFile = Path.Combine(Application.StartupPath, "hardwareid.txt")
        Dim id = File.ReadAllLines(idFile)(0)
        ' Deleting the file first shows that the press runs the tool again. On mouse down the box
        ' is emptied and the file reappears; only on release is the ID read back into the box.
        File.Delete(idFile)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        Raise(Window.get_btn, "OnMouseDown", press)
        Assert.Equal("", Window.hardware_id_txt.Text)
        Assert.True(File.Exists(idFile))
        Raise(Window.get_btn, "OnMouseUp", press)
        Assert.Equal(id, Window.hardware_id_txt.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheRequestOnTheClipboard()
        RunBody("Tests.LicenseManagerTests.CopyBody")
    End Sub

    Public Shared Sub CopyBody()
        FillRequest()
        ' A checked auto_update_dis_chk makes the options line read 1; unchecked, as in SaveBody,
        ' it reads 0. Copy also adds a QTY line.
        Window.auto_update_dis_chk.Checked = True
        Window.copy_btn.PerformClick()
        Assert.Equal(String.Join(vbNewLine, {Strings(3) & " Ann Example", Strings(4) & " Example Org", Strings(5) & " " & Window.hardware_id_txt.Text, Strings(6) & " 1", "QTY: 1"}), Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ARequestNeedsA24CharacterHardwareIdAndAName()
        Dim messages = RunBody("Tests.LicenseManagerTests.RequestChecksBody").Output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("MESSAGE"))
        ' The three requests with a bad ID each give Strings(20), and the three with an empty name
        ' each give Strings(21), in the order the body sends them.
        Assert.Equal({Strings(20), Strings(20), Strings(20), Strings(21), Strings(21), Strings(21)}, messages.Select(Function(l) l.Substring(l.IndexOf(": ") + 2)))
    End Sub

    Public Shared Sub RequestChecksBody()
        Dim id = Window.hardware_id_txt.Text
        Clipboard.SetText("unchanged")
        FillRequest()
        ' One ID is a character short; the other keeps its length but has a space at index 12.
        ' Both must be refused.
        For Each badId In {id.Substring(1), id.Substring(0, 12) & " " & id.Substring(13)}
            Window.hardware_id_txt.Text = badId
            Window.copy_btn.PerformClick()
        Next
        Window.Save_btn.PerformClick()
        Window.hardware_id_txt.Text = id
        Window.Username_txt.Text = ""
        ' With the valid ID restored but no name, Copy, Save and Buy Now must each refuse, and no
        ' refused Copy may touch the clipboard.
        For Each button In {Window.copy_btn, Window.Save_btn, Window.buynow_btn}
            button.PerformClick()
        Next
        Assert.Equal("unchanged", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub SaveWritesTheRequestToTheChosenFile()
        Dim folder = NewProgramFolder()
        Dim request = Path.Combine(folder, "request.nld")
        Dim result = Run(folder, "", {request, "OK"}, "Tests.LicenseManagerTests.SaveBody")
        Assert.Contains("FILE DIALOG " & Strings(33), result.Output)
        Assert.Contains(": " & Strings(35), result.Output)
        ' The saved file holds the four request lines, without the QTY line that Copy adds.
        Assert.Equal({Strings(3) & " Ann Example", Strings(4) & " Example Org", Strings(5) & " " & HardwareId(folder), Strings(6) & " 0"}, File.ReadAllLines(request))
    End Sub

    Public Shared Sub SaveBody()
        FillRequest()
        Window.Save_btn.PerformClick()
    End Sub

    <Fact>
    Public Sub BuyNowOpensThePurchasePage()
        Dim result = RunBody("Tests.LicenseManagerTests.BuyNowBody")
        ' The name and organisation go into the query with spaces as %20, beside the ID, the
        ' options value 0 and LANG=EN.
        Assert.Equal({"http://www.vendor.example/buttonselect.aspx?NAME=Ann%20Example&ORG=Example%20Org&HID=" & HardwareId(result.Folder) & "&OPTIONS=0&LANG=EN"}, File.ReadAllLines(result.OpenedLog))
    End Sub

    Public Shared Sub BuyNowBody()
        FillRequest()
        Window.buynow_btn.PerformClick()
    End Sub

    <Fact>
    Public Sub PurchaseLinkOpensTheMultipleLicensesPage()
        Dim result = RunBody("Tests.LicenseManagerTests.PurchaseLinkBody")
        Assert.Equal({"http://www.vendor.example/Pro1.1/EN/purchase.html#MultipleLicenses"}, File.ReadAllLines(result.OpenedLog))
    End Sub

    Public Shared Sub PurchaseLinkBody()
        Raise(Window.Link_lbl, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Window.Link_lbl.Links(0)))
    End Sub
End Class
