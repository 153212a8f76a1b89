''' <summary>
''' Drives the program's Form1 as it is joined: the form from My.Forms, its menus and controls, and the
''' stand-in video control. File dialogs and message boxes are answered as a user would.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Made once per test run; CreateDirectory returns the folder when it already exists, so clips
    ''' built by Clip survive between runs and are reused.
    ''' </summary>
    Private Shared ReadOnly work As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "cartoon-effect-tests")).FullName

    ' Each test runs on a thread of its own, so that My.Forms gives it a new Form1.
    Private Shared Sub Run(ByVal test As Action(Of Form1))
        ' Exceptions raised on the form thread are kept here so they can be raised again on the
        ' calling test thread.
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    Dim form As Form1 = CartoonEffectCreator.My.MyProject.Forms.Form1
                    form.Show()
                    ' A window that the test does not answer is closed after a while, so that the test fails.
                    Using watchdog As New Timer With {.Interval = 20000}
                        ' While a test's click waits inside ShowDialog, that dialog's message loop
                        ' still raises this timer's ticks, so after 20 s any modal window is
                        ' closed and the waiting call returns.
                        AddHandler watchdog.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.Close())
                        watchdog.Start()
                        test(form)
                    End Using
                Catch ex As Exception
                    failure = ex
                Finally
                    ' The collection is copied first because disposing a form removes it from
                    ' Application.OpenForms while it is being enumerated.
                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                        open.Dispose()
                    Next
                End Try
            End Sub)
        ' WinForms controls and the common file dialogs need a single-threaded apartment.
        thread.SetApartmentState(Threading.ApartmentState.STA)
        ' A background thread can't keep the process alive if the join below gives up on it.
        thread.IsBackground = True
        thread.Start()
        ' The 60 s limit is well beyond the 20 s watchdog, so this fires only when closing the
        ' modal windows did not let the test finish.
        If Not thread.Join(60000) Then Throw New TimeoutException("A window was left waiting for an answer")
        ' ExceptionDispatchInfo raises the original exception, assertion failures included, with
        ' its stack trace intact, so the test reports the real cause.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Runs click and hands the modal window that it opens to respond.
    Private Shared Sub WhenModal(ByVal click As Action, ByVal respond As Action(Of Form))
        ' Polls every 50 ms because click blocks until the modal window closes; the ticks run in
        ' that window's own message loop.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                    If dialog IsNot Nothing Then
                        ' Stopping before respond means each modal window is answered once, even
                        ' when respond opens or closes other windows.
                        timer.Stop()
                        respond(dialog)
                    End If
                End Sub
            timer.Start()
            ' If click opens no modal window, respond is never called and the timer is disposed
            ' once click returns.
            click()
        End Using
    End Sub

    ' The text of the message box that click shows, closed once read; Nothing when none shows.
    Private Shared Function MessageOf(ByVal click As Action) As String
        Dim text As String = Nothing
        WhenModal(click,
            Sub(box)
                ' The message box form keeps its text in a non-public instance field of this name,
                ' read by reflection; if no message box opens, text stays Nothing.
                text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                box.Close()
            End Sub)
        Return text
    End Function

    ' Types path into the file dialog that click opens and confirms it; Nothing cancels the dialog.
    Private Shared Sub ChooseFile(ByVal click As Action, ByVal path As String)
        WhenModal(click,
            Sub(dialog)
                ' Buttons are found by caption, so one helper serves both the open and the save
                ' dialog.
                Dim buttons = dialog.Controls.OfType(Of Button)()
                If path Is Nothing Then
                    buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                Else
                    ' The editable combo box (DropDown style) is the file name box; the other
                    ' combo boxes in the dialog are drop-down lists.
                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                    buttons.First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                End If
            End Sub)
    End Sub

    ' A clip of the given length in seconds, made with ffmpeg's test source.
    Private Shared Function Clip(ByVal seconds As Integer) As String
        ' The length is part of the name, so each length is generated once and then reused from
        ' the work folder.
        Dim path As String = IO.Path.Combine(work, "clip" & seconds & ".avi")
        If Not IO.File.Exists(path) Then
            ' ffmpeg's lavfi testsrc source at 160x120 and 10 frames per second; for 2 seconds
            ' that is 20 frames, and WaitForExit makes sure the file is written before its path is
            ' returned.
            Using ffmpeg As Process = Process.Start("ffmpeg", "-v error -y -f lavfi -i testsrc=duration=" & seconds & ":size=160x120:rate=10 """ & path & """")
                ffmpeg.WaitForExit()
            End Using
        End If
        Return path
    End Function

    Private Shared Sub OpenClip(ByVal form As Form1, ByVal path As String)
        ' OpenToolStripMenuItem1 opens a video clip; OpenToolStripMenuItem, without the 1, opens
        ' an effect preset, as the preset test shows.
        ChooseFile(Sub() form.OpenToolStripMenuItem1.PerformClick(), path)
    End Sub

    <Fact>
    Public Sub StartsAsTrialOnPosterEdgesWithItsDefaults()
        Run(Sub(form)
                Assert.Equal("Cartoon Effect Creator -- Trial Version", form.Text)
                ' The default filter is item 29, and its list text ends in a space.
                Assert.Equal(29, form.cboFilter.SelectedIndex)
                Assert.Equal("PosterEdges ", form.cboFilter.Text)
                Assert.Equal({"255", "2", "2", "2"}, {form.txtHS1Value.Text, form.TextBox4.Text, form.TextBox5.Text, form.TextBox6.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAClipPutsItAndBothEffectsOnTheTimeline()
        Run(Sub(form)
                Dim path As String = Clip(2)
                OpenClip(form, path)
                Dim preview As String = form.AxVideoEdit1.Text
                ' A 2 s clip is read as 2 s long, so the video and audio both span 0 to 2 s, shown
                ' in the format "kind: file, start - end s".
                Assert.Contains("Video: " & path & ", 0 - 2 s", preview)
                Assert.Contains("Audio: " & path & ", 0 - 2 s", preview)
                ' The posterization effect gets "Posterize", then txtHS1Value (255), then 0 and 0;
                ' the artistic effect gets the filter index (29) followed by the other three boxes
                ' (2, 2, 2).
                Assert.Contains("Effect MYEFFECT_POSTERIZATION, 0 - 2 s: Posterize, 255, 0, 0", preview)
                Assert.Contains("Effect MYEFFECT_ARTISTIC, 0 - 2 s: 29, 2, 2, 2", preview)
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyChangeRebuildsTheTimelineOrSaysItIsEmpty()
        Run(Sub(form)
                ' With nothing opened, btnstart shows this message, worded exactly as asserted
                ' here.
                Assert.Equal("Timeline empty, cannot processed", MessageOf(Sub() form.btnstart.PerformClick()))
                OpenClip(form, Clip(2))
                form.txtHS1Value.Text = "100"
                form.TextBox6.Text = "7"
                ' No message box means the timeline was rebuilt, now carrying the edited values
                ' 100 and 7.
                Assert.Null(MessageOf(Sub() form.btnstart.PerformClick()))
                Assert.Contains("Posterize, 100, 0, 0", form.AxVideoEdit1.Text)
                Assert.Contains("29, 2, 2, 7", form.AxVideoEdit1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAFilterLoadsItsDefaultsAndRefreshesThePreview()
        Run(Sub(form)
                OpenClip(form, Clip(2))
                ' Setting the index directly raises the same selection change as a user pick
                ' would.
                form.cboFilter.SelectedIndex = 5
                ' Filter 5 loads 8, 1, 100, 1 into the four boxes, and the third slider follows
                ' its box to 100.
                Assert.Equal({"8", "1", "100", "1"}, {form.txtHS1Value.Text, form.TextBox4.Text, form.TextBox5.Text, form.TextBox6.Text})
                Assert.Equal(100, form.HScrollBar5.Value)
                Assert.Contains("Effect MYEFFECT_ARTISTIC, 0 - 2 s: 5, 1, 100, 1", form.AxVideoEdit1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub BoxesAndSlidersFollowEachOther()
        Run(Sub(form)
                form.TextBox4.Text = "40"
                ' Typing in a box moves its slider, and moving a slider rewrites its box, so both
                ' directions are checked.
                Assert.Equal(40, form.HScrollBar4.Value)
                form.HScrollBar6.Value = 70
                Assert.Equal("70", form.TextBox6.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub BoxesClampToTheirRange()
        Run(Sub(form)
                ' Each box with its slider and maximum: 255 for the first box, 100 for the other
                ' three.
                For Each pair In {Tuple.Create(form.txtHS1Value, form.HScrollBar1, 255), Tuple.Create(form.TextBox4, form.HScrollBar4, 100),
                                  Tuple.Create(form.TextBox5, form.HScrollBar5, 100), Tuple.Create(form.TextBox6, form.HScrollBar6, 100)}
                    Dim box As TextBox = pair.Item1, slider As HScrollBar = pair.Item2
                    ' Values above the range clamp to the maximum, negative values to 0, and text
                    ' that isn't a number to 0.
                    box.Text = "999"
                    Assert.Equal(pair.Item3.ToString, box.Text)
                    Assert.Equal(pair.Item3, slider.Value)
                    box.Text = "-5"
                    Assert.Equal("0", box.Text)
                    Assert.Equal(0, slider.Value)
                    ' Setting 50 first makes "x" a change from a nonzero value, so a result of 0
                    ' can't be left over from the step before.
                    box.Text = "50"
                    box.Text = "x"
                    Assert.Equal("0", box.Text)
                    Assert.Equal(0, slider.Value)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PresetsAreSavedAsFiveLinesAndOpenedWithoutTheFilterDefaults()
        Run(Sub(form)
                Dim saved As String = IO.Path.Combine(work, "saved.efx")
                ' Removing an earlier file keeps a previous run's output from passing the
                ' assertion; File.Delete does not throw when the file is missing.
                IO.File.Delete(saved)
                form.cboFilter.SelectedIndex = 12
                form.TextBox5.Text = "9"
                ChooseFile(Sub() form.SaveToolStripMenuItem.PerformClick(), saved)
                ' The file holds five lines in this order: txtHS1Value, TextBox4, TextBox5,
                ' TextBox6, then the filter index; here filter 12 with TextBox5 set to 9 gives
                ' 255, 100, 9, 3, 12.
                Assert.Equal({"255", "100", "9", "3", "12"}, IO.File.ReadAllLines(saved))

                Dim preset As String = IO.Path.Combine(work, "preset.efx")
                IO.File.WriteAllLines(preset, {"10", "20", "30", "40", "5"})
                ChooseFile(Sub() form.OpenToolStripMenuItem.PerformClick(), preset)
                ' Opening the preset selects filter 5, yet the boxes keep the file's 10 to 40
                ' rather than filter 5's defaults of 8, 1, 100, 1.
                Assert.Equal(5, form.cboFilter.SelectedIndex)
                Assert.Equal({"10", "20", "30", "40"}, {form.txtHS1Value.Text, form.TextBox4.Text, form.TextBox5.Text, form.TextBox6.Text})
                Assert.Equal(30, form.HScrollBar5.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialVersionDoesNotExport()
        Run(Sub(form)
                OpenClip(form, Clip(2))
                ' In the trial, the export menu item shows this message and opens no Save window,
                ' so nothing is written.
                Assert.Equal("This is a demo version", MessageOf(Sub() form.SavToolStripMenuItem.PerformClick()))
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is Save)
            End Sub)
    End Sub

    <Fact>
    Public Sub RegisterAsksForAKeyAndTheServerRefusesIt()
        Run(Sub(form)
                form.RegisterToolStripMenuItem.PerformClick()
                ' On this thread, My.Forms returns the same Trial instance that the Register menu
                ' item showed.
                Dim trial As Trial = CartoonEffectCreator.My.MyProject.Forms.Trial
                Assert.True(trial.Visible)
                ' An empty key is refused locally; a typed key is refused by the licence server,
                ' so FullVersion stays False and the title keeps its trial wording.
                Assert.Equal("Please enter your registration key", MessageOf(Sub() trial.btnRegister.PerformClick()))
                trial.txtKey.Text = "ABCD-1234"
                Assert.Equal("The registration key was refused", MessageOf(Sub() trial.btnRegister.PerformClick()))
                Assert.False(trial.FullVersion)
                Assert.Equal("Cartoon Effect Creator -- Trial Version", form.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutAndLicenseOpenTheirWindows()
        Run(Sub(form)
                form.AboutToolStripMenuItem.PerformClick()
                form.LicenseToolStripMenuItem.PerformClick()
                ' Both menu items return at once and leave their windows showing, so the windows
                ' are opened modeless.
                Assert.True(CartoonEffectCreator.My.MyProject.Forms.About.Visible)
                Assert.True(CartoonEffectCreator.My.MyProject.Forms.License.Visible)
                Assert.Contains("Register", CartoonEffectCreator.My.MyProject.Forms.License.txtLicense.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProfileEditorStartsFromTheProfilesFolder()
        Run(Sub(form)
                ' Put the stand-in where the installer puts the profile editor.
                Dim profiles As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Cartoon Effect Creator", "Profiles")
                ' The editor is expected under the user's Documents folder in Cartoon Effect
                ' Creator\Profiles.
                Dim editor As String = IO.Path.Combine(profiles, "WMProEdt.exe")
                IO.Directory.CreateDirectory(profiles)
                ' The executable is copied from the source tree four levels above the test output
                ' folder, overwriting any earlier copy.
                IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "WMProEdt.exe"), editor, True)
                ' Deleting the log first means only a start from this run can satisfy the check
                ' below.
                IO.File.Delete(editor & ".log")
                ' The top-level menu and the item inside it share the caption "Profile Editor".
                Dim menu = form.MenuStrip1.Items.OfType(Of ToolStripMenuItem)().First(Function(m) m.Text = "Profile Editor")
                menu.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(m) m.Text = "Profile Editor").PerformClick()
                ' The editor starts as a separate process, so its log is polled for up to 50 times
                ' 100 ms, which is 5 s.
                For wait As Integer = 1 To 50
                    If IO.File.Exists(editor & ".log") AndAlso New IO.FileInfo(editor & ".log").Length > 0 Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                ' The copied executable writes "started" to the log named after itself.
                Assert.Contains("started", IO.File.ReadAllText(editor & ".log"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClipLengthFallsBackToOneAndACancelledOpenKeepsIt()
        Run(Sub(form)
                Dim unreadable As String = IO.Path.Combine(work, "not-a-clip.txt")
                IO.File.WriteAllText(unreadable, "text")
                OpenClip(form, unreadable)
                ' A file whose length can't be read still gets a timeline span, from 0 to 1 s.
                Assert.Contains("Video: " & unreadable & ", 0 - 1 s", form.AxVideoEdit1.Text)
                OpenClip(form, Nothing)
                ' Cancelling the open dialog keeps the earlier clip: btnstart finds a timeline to
                ' rebuild and shows no "empty" message.
                Assert.Null(MessageOf(Sub() form.btnstart.PerformClick()))
                Assert.Contains("Video: " & unreadable & ", 0 - 1 s", form.AxVideoEdit1.Text)
            End Sub)
    End Sub
End Class
