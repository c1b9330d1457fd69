''' <summary>The main program: Canvas, its menu and the dialogs it opens.</summary>
Public Class NetpadProTests
    ''' <summary>Types a character into a control as the message loop hands it on (WM_CHAR).</summary>
    Private Shared Sub TypeInto(ByVal control As Control, ByVal key As Char)
        ' The message goes straight to the control's window procedure, so its key handling has
        ' finished when this returns. The character code rides in wParam.
        control.WindowTarget.OnMessage(Message.Create(control.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero))
    End Sub

    Private Shared Function OpenCanvas() As Canvas
        Dim window As New Canvas
        ' Show rather than ShowDialog, so the test keeps control; callers dispose the window.
        window.Show()
        Return window
    End Function

    Private Shared Function NewImageFile() As String
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        ' The image is a 4 by 3 PNG, so a loaded backdrop can be recognised by its size.
        Using image As New Bitmap(4, 3)
            image.Save(file, ImageFormat.Png)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub MainWindowShowsItsMenuAndExitClosesIt()
        Dim window = OpenCanvas()
        Assert.Same(window.MenuStrip1, window.MainMenuStrip)
        Assert.Equal({"File", "Options", "Help"}, window.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        Assert.Equal({"Diagram Properties", "License Manager", "Exit"}, window.FileMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        Assert.Equal({"Debug Log"}, window.HelpMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        ' Exit disposes the window rather than only hiding it.
        window.ExitMenuItem.PerformClick()
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub DiagramPropertiesLoadsTheBackdropTypedWithEnter()
        Dim image = NewImageFile()
        Dim preview As Image = Nothing
        Using window = OpenCanvas(), answerer As New DialogAnswerer({})
            ' The answerer runs this callback when the dialog opens. The preview is kept before
            ' Close ends the dialog.
            answerer.When(Of dgram_properties)(
                Sub(properties)
                    ' Index 1 picks a backdrop position; the next test shows that nothing loads
                    ' without one.
                    properties.backdrop_combo.SelectedIndex = 1
                    properties.backdrop_txt.Text = image
                    TypeInto(properties.backdrop_txt, ChrW(Keys.Enter))
                    preview = properties.PictureBox1.BackgroundImage
                    properties.Close()
                End Sub)
            window.DiagramPropertiesMenuItem.PerformClick()
        End Using
        Assert.Equal(New Size(4, 3), preview.Size)
    End Sub

    <Fact>
    Public Sub BackdropLoadsOnlyAnImageAndOnlyWithAPosition()
        Using properties As New dgram_properties, answerer As New DialogAnswerer({})
            properties.Show()
            properties.backdrop_txt.Text = NewImageFile()
            TypeInto(properties.backdrop_txt, ChrW(Keys.Enter))
            ' With no position chosen, Enter loads nothing and raises no message.
            Assert.Null(properties.PictureBox1.BackgroundImage)

            properties.backdrop_combo.SelectedIndex = 2
            ' A position plus a file that is not an image gives exactly one message and still no
            ' preview.
            properties.backdrop_txt.Text = Path.Combine(RepositoryRoot, "README.md")
            TypeInto(properties.backdrop_txt, ChrW(Keys.Enter))
            Assert.Equal({"MESSAGE background: failed to load image"}, answerer.Messages)
            Assert.Null(properties.PictureBox1.BackgroundImage)
        End Using
    End Sub

    ''' <summary>Types text into the ratio box and leaves it for the width box; gives what the ratio box then shows.</summary>
    Private Shared Function LeaveRatio(ByVal properties As dgram_properties, ByVal text As String) As String
        ' Focusing the width box makes the ratio box lose focus, which is when its value is
        ' checked and possibly reset.
        properties.ratio_txt.Focus()
        properties.ratio_txt.Text = text
        properties.c_width_txt.Focus()
        Return properties.ratio_txt.Text
    End Function

    <Fact>
    Public Sub DiagramPropertiesShowsWidthAndRatioAndResetsARatioOutOfBoundsWhenLeft()
        Dim shown As String = Nothing, fits As Boolean
        Using window = OpenCanvas(), answerer As New DialogAnswerer({})
            answerer.When(Of dgram_properties)(
                Sub(properties)
                    Dim details = properties.Details
                    ' Each control must lie wholly inside Details, Details must lie inside the
                    ' form's client area, and Details must end above the OK button.
                    fits = details.Controls.Cast(Of Control)().All(Function(control) details.ClientRectangle.Contains(control.Bounds)) AndAlso
                        properties.ClientRectangle.Contains(details.Bounds) AndAlso details.Bottom < properties.okBtn.Top
                    ' 7 lies above 5, so leaving the box resets it to 0.
                    shown = LeaveRatio(properties, "7")
                    properties.Close()
                End Sub)
            window.DiagramPropertiesMenuItem.PerformClick()
        End Using
        Assert.True(fits)
        Assert.Equal("0", shown)
    End Sub

    <Fact>
    Public Sub RatioIsKeptOnlyStrictlyBetweenOneFifthAndFive()
        Using properties As New dgram_properties
            properties.Show()
            ' 0.2 and 5 sit on the bounds and are reset like a non-number, while 0.25 and 4.9
            ' stay.
            Assert.Equal({"0", "0", "0", "0.25", "4.9"}, {"abc", "0.2", "5", "0.25", "4.9"}.Select(Function(ratio) LeaveRatio(properties, ratio)))
        End Using
    End Sub

    <Fact>
    Public Sub PreferencesOkSavesTheLanguageAndCancelSavesNothing()
        Using window = OpenCanvas(), answerer As New DialogAnswerer({})
            For Each button In {"OK", "Cancel"}
                ' A new callback is set before each opening. One presses OK and one presses
                ' Cancel, each typing a language named after its button.
                answerer.When(Of Preferences.PreferencesForm)(
                    Sub(preferences)
                        preferences.Language_Combo.Text = "Language " & button
                        If button = "OK" Then preferences.OK_btn.PerformClick() Else preferences.Cancel_btn.PerformClick()
                    End Sub)
                window.OptionsMenuItem.PerformClick()
            Next
        End Using
        ' Only the OK language ends up in the saved setting, so Cancel wrote nothing over it;
        ' called_from must then read f1prefs.
        Assert.Equal("Language OK", GetSetting("DrawBasic", "Units", "Language"))
        Assert.Equal("f1prefs", called_from)
    End Sub

    <Fact>
    Public Sub DebugLogClearsItsListAndClosesOnEscape()
        Using window = OpenCanvas()
            window.DebugLogMenuItem.PerformClick()
            Dim log = Application.OpenForms.OfType(Of DebugForm)().Single()
            ' The clear button must be the child found at its own location, not covered by another
            ' control.
            Assert.Same(log.clear_btn, log.GetChildAtPoint(log.clear_btn.Location + New Size(1, 1)))
            log.list.Items.AddRange({"first", "second"})
            log.clear_btn.PerformClick()
            Assert.Empty(log.list.Items)
            ' Escape typed into the list closes and disposes the whole log window.
            TypeInto(log.list, ChrW(Keys.Escape))
            Assert.True(log.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub LicenseManagerRunsAsItsOwnProgramFromThisFolder()
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NNLicMan.exe")
        ' Lists the process IDs whose /proc cmdline contains the NNLicMan.exe path. A process that
        ' vanishes while being read throws IOException and is skipped.
        Dim running = Function() Directory.GetDirectories("/proc").Where(
            Function(process)
                Try
                    Return File.ReadAllText(Path.Combine(process, "cmdline")).Contains(program)
                Catch ex As IOException
                    Return False
                End Try
            End Function).Select(Function(process) CInt(Path.GetFileName(process))).ToArray()
        Using window = OpenCanvas()
            window.LicenseManagerMenuItem.PerformClick()
        End Using
        Dim started = running()
        ' Polls up to 100 times at 100 ms, giving the new process about ten seconds to appear.
        For attempt = 1 To 100
            If started.Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
            started = running()
        Next
        Assert.NotEmpty(started)
        ' Kills every match so the started program does not outlive the test.
        For Each id In started
            Process.GetProcessById(id).Kill()
        Next
    End Sub
End Class
