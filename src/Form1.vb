''' <summary>
''' Applies a cartoon look to a single video clip by stacking a posterize effect and an artistic
''' filter on the AxVideoEdit1 timeline and previewing the result. Opening a clip stores its
''' duration in iDur and sets clipOpened. After that, Effect rebuilds the timeline from the chosen
''' file, the filter combo and four sliders, and it runs from the start button, from opening a clip,
''' and from a filter change once a clip is open. Each slider is mirrored in a text box whose
''' handler clamps typed values and writes them back to the slider. Settings persist as five-line
''' .efx files, and openEFX tells the filter handler to keep loaded values instead of its per-filter
''' defaults.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Length of the loaded clip, used as the end time of the video, audio and both effects. It
    ''' stays 0 until a clip is opened and is kept when the open dialog is cancelled.
    ''' </summary>
    Dim iDur As Double
    ''' <summary>
    ''' Base folder for the .efx dialogs and the profile tools: the user's Documents folder, with a
    ''' Cartoon Effect Creator subfolder appended at each use.
    ''' </summary>
    Dim dir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    ''' <summary>
    ''' Set to True only when a clip is opened and never cleared here; while it is True, every
    ''' filter change rebuilds the preview through Effect.
    ''' </summary>
    Dim clipOpened As Boolean
    ''' <summary>
    ''' One-shot flag: the .efx open handler raises it before setting the filter index, so the
    ''' filter handler keeps the loaded slider values, and both handlers lower it again.
    ''' </summary>
    Dim openEFX As Boolean

    ''' <summary>
    ''' Each SelectedIndex assignment below raises SelectedIndexChanged, which loads that filter's
    ''' default sliders. clipOpened is still False here, so no preview runs. The form starts on filter 29
    ''' with its defaults.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ----------------For watermark---------------------'
        AxVideoEdit1.LicenseKey = "YOUR-LICENSE-KEY"
        ' --------------------------------------------------'
        txtHS1Value.Text = HScrollBar1.Value
        ' Seeds the setting text boxes from the designer slider values; the filter defaults below
        ' then overwrite sliders and boxes together through ValueChanged.
        TextBox4.Text = HScrollBar4.Value
        TextBox5.Text = HScrollBar5.Value
        TextBox6.Text = HScrollBar6.Value
        cboFilter.SelectedIndex = 0
        ' The title chosen here doubles as the registration state: the Register and video Save
        ' menu handlers compare Text to the full-version title rather than asking Trial again.
        If Trial.FullVersion = True Then
            Text = "Cartoon Effect Creator -- Full Version"
        Else
            Text = "Cartoon Effect Creator -- Trial Version"
        End If
        cboFilter.SelectedIndex = 29
        clipOpened = False
    End Sub

    ''' <summary>
    ''' Rebuilds and previews the whole effect chain from current state. It calls InitControl first,
    ''' adds the chosen file as video and audio spanning 0 to iDur, then adds the posterize effect
    ''' and the artistic filter over the same span before Preview. Moving a slider never calls it;
    ''' only the start button, opening a clip, and a filter change while clipOpened is True do.
    ''' </summary>
    Private Sub Effect()

        AxVideoEdit1.InitControl()

        ' Media is added only once a clip file name has been chosen; otherwise the duration check
        ' below decides what happens.
        If OpenFileDialog1.FileName <> "" Then
            AxVideoEdit1.AddVideo(OpenFileDialog1.FileName, 0, iDur, 0) ' Add video clips'
            AxVideoEdit1.AddAudio(OpenFileDialog1.FileName, 0, iDur) ' Add audio
        End If
        ' Stops before any effect is added when the timeline has no length, for example when no
        ' clip was added.
        If AxVideoEdit1.GetTotalDuration = 0 Then
            MsgBox("Timeline empty, cannot processed", MsgBoxStyle.Exclamation, "Cartoon Effect Creator")
            Exit Sub
        Else
            ' The posterize level comes from HScrollBar1, which the text box handler keeps in 0 to
            ' 255, and the effect covers the same 0 to iDur span as the clip.
            AxVideoEdit1.AddEffect(VIDEOEDITLib.MYEFFECT.MYEFFECT_POSTERIZATION, 0, iDur, "Posterize", HScrollBar1.Value.ToString, 0, 0) 'Effect 1

            ' The artistic effect takes the filter index and the three settings as strings; with
            ' the startup filter 29 defaults this passes "29", "2", "2", "2".
            AxVideoEdit1.AddEffect(VIDEOEDITLib.MYEFFECT.MYEFFECT_ARTISTIC, 0, iDur, cboFilter.SelectedIndex.ToString, HScrollBar4.Value.ToString, HScrollBar5.Value.ToString, HScrollBar6.Value.ToString)

            AxVideoEdit1.Preview()
        End If

    End Sub

    ''' <summary>
    ''' Manual preview, and the only way to see slider edits, since the slider and text box handlers
    ''' just sync values and never call Effect.
    ''' </summary>
    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        Effect()
    End Sub

    ''' <summary>
    ''' Scroll and ValueChanged both copy the slider into its text box, whose TextChanged handler
    ''' writes the same value back; a ScrollBar raises ValueChanged only when its value really
    ''' changes, so the round trip ends there.
    ''' </summary>
    Private Sub HScrollBar4_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar4.Scroll
        TextBox4.Text = HScrollBar4.Value
    End Sub

    Private Sub HScrollBar5_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar5.Scroll
        TextBox5.Text = HScrollBar5.Value
    End Sub

    Private Sub HScrollBar6_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar6.Scroll
        TextBox6.Text = HScrollBar6.Value
    End Sub

    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        txtHS1Value.Text = HScrollBar1.Value
    End Sub

    Private Sub ProfileEditorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileEditorToolStripMenuItem1.Click
        ' Launches the profile editor from the Profiles folder under dir through the shell.
        Process.Start(dir & "\Cartoon Effect Creator\Profiles\WMProEdt.exe")
    End Sub

    Private Sub ProfileEditorHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileEditorHelpToolStripMenuItem.Click
        ' Opens the profile editor help file from the same Profiles folder with whatever viewer is
        ' associated with it.
        Process.Start(dir & "\Cartoon Effect Creator\Profiles\ProfEdit.chm")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click
        License.Show()
    End Sub

    Private Sub BuyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyToolStripMenuItem.Click
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        Process.Start("http://www.vendor.example/")
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ' Registration state is read from the title set in Form1_Load, so the title text here, in
        ' Form1_Load and in the video Save handler must stay identical.
        If Text = "Cartoon Effect Creator -- Full Version" Then
            MsgBox("Already registered", MsgBoxStyle.Information, "Cartoon Effect Creator")
            Exit Sub
        Else
            Trial.Show()
        End If
    End Sub

    ''' <summary>
    ''' Keeps txtHS1Value a whole number from 0 to 255 and pushes it into HScrollBar1. Text that is
    ''' not an integer becomes 0, which re-raises this handler. The comparisons then convert the
    ''' text to a number, so "300" becomes 255, "-5" becomes 0 and "120" moves the slider to 120.
    ''' </summary>
    Private Sub txtHS1Value_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHS1Value.TextChanged
        Dim i As Integer = 0
        If Integer.TryParse(txtHS1Value.Text, i) = False Then
            txtHS1Value.Text = 0
        End If
        If txtHS1Value.Text > 255 Then
            txtHS1Value.Text = 255
            HScrollBar1.Value = txtHS1Value.Text
        ElseIf txtHS1Value.Text < 1 Then
            txtHS1Value.Text = 0
            HScrollBar1.Value = txtHS1Value.Text
        Else
            HScrollBar1.Value = txtHS1Value.Text
        End If
    End Sub

    ''' <summary>
    ''' The same clamp as txtHS1Value_TextChanged, but for HScrollBar4's 0 to 100 range; "150"
    ''' becomes 100, and "0.5" fails integer parsing and becomes 0.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Dim i As Integer = 0
        If Integer.TryParse(TextBox4.Text, i) = False Then
            TextBox4.Text = 0
        End If
        If TextBox4.Text > 100 Then
            TextBox4.Text = 100
            HScrollBar4.Value = TextBox4.Text
        ElseIf TextBox4.Text < 1 Then
            TextBox4.Text = 0
            HScrollBar4.Value = TextBox4.Text
        Else
            HScrollBar4.Value = TextBox4.Text
        End If
    End Sub

    ''' <summary>
    ''' HScrollBar5 counterpart of the 0 to 100 clamp; "abc" fails parsing, becomes 0, and sets the
    ''' slider to 0.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Dim i As Integer = 0
        If Integer.TryParse(TextBox5.Text, i) = False Then
            TextBox5.Text = 0
        End If
        If TextBox5.Text > 100 Then
            TextBox5.Text = 100
            HScrollBar5.Value = TextBox5.Text
        ElseIf TextBox5.Text < 1 Then
            TextBox5.Text = 0
            HScrollBar5.Value = TextBox5.Text
        Else
            HScrollBar5.Value = TextBox5.Text
        End If
    End Sub

    ''' <summary>
    ''' HScrollBar6 counterpart; with the two handlers above, it keeps each artistic setting passed
    ''' to Effect within 0 to 100.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Dim i As Integer = 0
        If Integer.TryParse(TextBox6.Text, i) = False Then
            TextBox6.Text = 0
        End If
        If TextBox6.Text > 100 Then
            TextBox6.Text = 100
            HScrollBar6.Value = TextBox6.Text
        ElseIf TextBox6.Text < 1 Then
            TextBox6.Text = 0
            HScrollBar6.Value = TextBox6.Text
        Else
            HScrollBar6.Value = TextBox6.Text
        End If
    End Sub

    ''' <summary>
    ''' Loads per-filter default values into all four sliders, then refreshes the preview if a clip
    ''' is open. The slider assignments reach the text boxes through ValueChanged. When openEFX is
    ''' set, the defaults are skipped once so values just read from an .efx file survive. An index
    ''' with no branch, such as -1, leaves the sliders as they are.
    ''' </summary>
    Private Sub cboFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter.SelectedIndexChanged
        'These changes happen if they click the open effect
        If openEFX = True Then
            openEFX = False
            ' Skips the defaults but still reaches the preview refresh, so a loaded .efx is
            ' previewed with its own values.
            GoTo jmp
        End If

        'These changes happen when they click on a new filter
        'Colorintensitymax = 255
        'Setting 1 minimum= 0
        'Setting 2 minimum= 0
        'Setting 3 minimum= 0
        If cboFilter.SelectedIndex = 0 Then
            ' Each branch sets the posterize level first and then the three artistic settings;
            ' every default stays inside the 0 to 255 and 0 to 100 ranges the text box handlers
            ' enforce.
            HScrollBar1.Value = 255
            HScrollBar4.Value = 0
            HScrollBar5.Value = 0
            HScrollBar6.Value = 0

            'Colorintensitymax = 255
            'Setting 1 minimum>0
            'Setting 2 minimum>0
            'Setting 3 minimum=0

        ElseIf cboFilter.SelectedIndex = 1 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 1
            HScrollBar5.Value = 50
            HScrollBar6.Value = 5
        ElseIf cboFilter.SelectedIndex = 2 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 100
            HScrollBar5.Value = 5
            HScrollBar6.Value = 25

            'Colorintensitymax < 255
            'Setting 1 minimum>0
            'Setting 2 minimum>0
            'Setting 3 minimum=0

        ElseIf cboFilter.SelectedIndex = 3 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 100
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2
        ElseIf cboFilter.SelectedIndex = 4 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 20
            HScrollBar5.Value = 1
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 5 Then
            HScrollBar1.Value = 8
            HScrollBar4.Value = 1
            HScrollBar5.Value = 100
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 6 Then
            HScrollBar1.Value = 8
            HScrollBar4.Value = 50
            HScrollBar5.Value = 5
            HScrollBar6.Value = 25
        ElseIf cboFilter.SelectedIndex = 7 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 100
            HScrollBar5.Value = 1
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 8 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 1
            HScrollBar5.Value = 100
            HScrollBar6.Value = 10
        ElseIf cboFilter.SelectedIndex = 9 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 50
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2
        ElseIf cboFilter.SelectedIndex = 10 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 5
            HScrollBar5.Value = 5
            HScrollBar6.Value = 5
            'end <255
            'start =255

        ElseIf cboFilter.SelectedIndex = 11 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 0
            HScrollBar5.Value = 0
            HScrollBar6.Value = 0
        ElseIf cboFilter.SelectedIndex = 12 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 100
            HScrollBar5.Value = 3
            HScrollBar6.Value = 3
        ElseIf cboFilter.SelectedIndex = 13 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 50
            HScrollBar5.Value = 10
            HScrollBar6.Value = 5
        ElseIf cboFilter.SelectedIndex = 14 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 2
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2
        ElseIf cboFilter.SelectedIndex = 15 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 100
            HScrollBar5.Value = 100
            HScrollBar6.Value = 100
        ElseIf cboFilter.SelectedIndex = 16 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 4
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2
        ElseIf cboFilter.SelectedIndex = 17 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 2
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2
        ElseIf cboFilter.SelectedIndex = 18 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 20
            HScrollBar5.Value = 10
            HScrollBar6.Value = 10
        ElseIf cboFilter.SelectedIndex = 19 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 4
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2
            'end 255
            'start <255 is 16
        ElseIf cboFilter.SelectedIndex = 20 Then
            HScrollBar1.Value = 16
            HScrollBar4.Value = 4
            HScrollBar5.Value = 4
            HScrollBar6.Value = 4
        ElseIf cboFilter.SelectedIndex = 21 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 50
            HScrollBar5.Value = 5
            HScrollBar6.Value = 5
        ElseIf cboFilter.SelectedIndex = 22 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 1
            HScrollBar5.Value = 1
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 23 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 1
            HScrollBar5.Value = 1
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 24 Then
            HScrollBar1.Value = 8
            HScrollBar4.Value = 100
            HScrollBar5.Value = 100
            HScrollBar6.Value = 100
        ElseIf cboFilter.SelectedIndex = 25 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 2
            HScrollBar5.Value = 4
            HScrollBar6.Value = 8
        ElseIf cboFilter.SelectedIndex = 26 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 4
            HScrollBar5.Value = 4
            HScrollBar6.Value = 4

            'end < 255 = 16
            'start > 0
        ElseIf cboFilter.SelectedIndex = 27 Then
            HScrollBar1.Value = 7
            HScrollBar4.Value = 3
            HScrollBar5.Value = 3
            HScrollBar6.Value = 3

        ElseIf cboFilter.SelectedIndex = 28 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 20
            HScrollBar5.Value = 10
            HScrollBar6.Value = 5
            'end > 0
            'Start 3--cubist no Color Intensity Min or Max, min is 0, max is 100. I think effect looks better if adjusted
        ElseIf cboFilter.SelectedIndex = 29 Then
            ' Form1_Load selects this index last, so these are the values shown when the form
            ' first appears.
            HScrollBar1.Value = 255
            HScrollBar4.Value = 2
            HScrollBar5.Value = 2
            HScrollBar6.Value = 2

        ElseIf cboFilter.SelectedIndex = 30 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 4
            HScrollBar5.Value = 4
            HScrollBar6.Value = 4

        ElseIf cboFilter.SelectedIndex = 31 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 20
            HScrollBar5.Value = 10
            HScrollBar6.Value = 10

        ElseIf cboFilter.SelectedIndex = 32 Then
            HScrollBar1.Value = 12
            HScrollBar4.Value = 16
            HScrollBar5.Value = 2
            HScrollBar6.Value = 3
            'end cubist
        ElseIf cboFilter.SelectedIndex = 33 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 1
            HScrollBar5.Value = 1
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 34 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 1
            HScrollBar5.Value = 1
            HScrollBar6.Value = 1
        ElseIf cboFilter.SelectedIndex = 35 Then
            HScrollBar1.Value = 4
            HScrollBar4.Value = 4
            HScrollBar5.Value = 4
            HScrollBar6.Value = 4
        ElseIf cboFilter.SelectedIndex = 36 Then
            HScrollBar1.Value = 16
            HScrollBar4.Value = 8
            HScrollBar5.Value = 8
            HScrollBar6.Value = 8
        ElseIf cboFilter.SelectedIndex = 37 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 8
            HScrollBar5.Value = 4
            HScrollBar6.Value = 2
        ElseIf cboFilter.SelectedIndex = 38 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 2
            HScrollBar5.Value = 50
            HScrollBar6.Value = 25
        ElseIf cboFilter.SelectedIndex = 39 Then
            HScrollBar1.Value = 15
            HScrollBar4.Value = 15
            HScrollBar5.Value = 15
            HScrollBar6.Value = 15
        ElseIf cboFilter.SelectedIndex = 40 Then
            HScrollBar1.Value = 255
            HScrollBar4.Value = 30
            HScrollBar5.Value = 2
            HScrollBar6.Value = 1
        End If
jmp:
        ' Reached on both the defaults path and the .efx path, so once a clip is open any filter
        ' change rebuilds the preview at once.
        If clipOpened = True Then Effect()
    End Sub

    ''' <summary>
    ''' ValueChanged also fires when code sets the slider, as the filter defaults do, so the text
    ''' boxes follow changes that Scroll never reports.
    ''' </summary>
    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        txtHS1Value.Text = HScrollBar1.Value
    End Sub

    Private Sub HScrollBar4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar4.ValueChanged
        TextBox4.Text = HScrollBar4.Value
    End Sub

    Private Sub HScrollBar5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar5.ValueChanged
        TextBox5.Text = HScrollBar5.Value
    End Sub

    Private Sub HScrollBar6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar6.ValueChanged
        TextBox6.Text = HScrollBar6.Value
    End Sub

    Private Sub SavToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavToolStripMenuItem.Click
        AxVideoEdit1.Stop()
        ' Uses the same title-based full-version check as the Register handler; the demo path only
        ' shows a message.
        If Text = "Cartoon Effect Creator -- Full Version" Then
            SaveFileDialog1.Filter = "wmv file(*.wmv)|*.wmv||"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Save is shown only after a .wmv target is confirmed in SaveFileDialog1;
                ' cancelling the dialog shows nothing.
                Save.Show()
            End If
        Else
            MsgBox("This is a demo version", MsgBoxStyle.Information, "Cartoon Effect Creator")
        End If
    End Sub

    Private Sub OpenToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        AxVideoEdit1.Stop()
        OpenFileDialog1.Filter = "All Files (*.*) |*.*|avi (*.avi) |*.avi|wmv (*.wmv)|*.wmv"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The file's duration becomes the end time Effect uses for the clip and both effects;
            ' a reported 0 is replaced by 1, giving them a span of one unit instead of none.
            iDur = AxVideoEdit1.GetFileDuration(OpenFileDialog1.FileName)
            If iDur = 0 Then
                iDur = 1
            End If
            ' Set before Effect runs, so later filter changes keep previewing this clip;
            ' cancelling the dialog leaves both iDur and this flag as they were.
            clipOpened = True
            Effect()

        End If
    End Sub

    ''' <summary>
    ''' Loads an .efx settings file in the layout the .efx save handler writes: posterize level,
    ''' three settings, then filter index, one per line.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog2.Filter = "Effect Files (*.efx) |*.efx"
        OpenFileDialog2.InitialDirectory = dir & "\Cartoon Effect Creator\"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Raised before any line is applied, so the filter change at the end keeps these
            ' values instead of loading defaults.
            openEFX = True
            ' Read the file we are opening '
            Dim reader As New IO.StreamReader(OpenFileDialog2.FileName, True)
            Try
                ' Place line one in the Openning textbox
                txtHS1Value.Text = reader.ReadLine
                ' Each text box assignment passes through its TextChanged clamp, so out-of-range
                ' or non-numeric lines reach the sliders as clamped values or 0.
                TextBox4.Text = reader.ReadLine
                TextBox5.Text = reader.ReadLine
                TextBox6.Text = reader.ReadLine
                ' The filter index is applied last, so if the index changes while a clip is open,
                ' the preview that follows uses the four values already loaded. The line is
                ' converted to Integer, and a line that is not a number throws, with Finally still
                ' closing the file.
                cboFilter.SelectedIndex = reader.ReadLine
            Finally
                ' Close the file stream '
                reader.Close()
                ' The filter handler clears this, but it does not run for an unchanged or invalid index.
                openEFX = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the current settings as five lines in the order the .efx open handler reads them; the
    ''' False argument replaces an existing file instead of appending to it.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFileDialog2.Filter = "Effect Files (*.efx) |*.efx"
        SaveFileDialog2.InitialDirectory = dir & "\Cartoon Effect Creator\"
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            '' open stream writer object for input from user. '
            Dim writer As New IO.StreamWriter(SaveFileDialog2.FileName, False)
            ' write changing information"
            writer.Write(txtHS1Value.Text & vbNewLine)
            writer.Write(TextBox4.Text & vbNewLine)
            writer.Write(TextBox5.Text & vbNewLine)
            writer.Write(TextBox6.Text & vbNewLine)
            ' The file stores the index rather than the filter's name, so it only matches this
            ' combo's item order.
            writer.Write(cboFilter.SelectedIndex.ToString & vbNewLine)
            ' close writer object
            writer.Close()
        End If
    End Sub

    Private Sub MovieMaker26ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MovieMaker26ToolStripMenuItem1.Click
        ' The installer address is handed to the shell, which opens it in the default browser.
        Process.Start("http://vendor.example/MM26_ENU.msi")
    End Sub

    Private Sub WM9CodecsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WM9CodecsToolStripMenuItem1.Click
        ' Opened through the shell like the other download links; nothing here checks the
        ' download.
        Process.Start("http://vendor.example/WM9Codecs.exe")
    End Sub

    Private Sub FAQToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQToolStripMenuItem1.Click
        ' The FAQ page opens in the default browser through Process.Start.
        Process.Start("http://www.vendor.example/faq.html")
    End Sub

    Private Sub VideoHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem1.Click
        ' The video help page is opened the same way, so the machine needs a browser registered as
        ' the default handler.
        Process.Start("http://www.vendor.example/cartooneffectcreatorhelp.html")
    End Sub
   
End Class
