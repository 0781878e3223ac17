' Each test works in a folder of its own. Under the test host the program's first argument is
' --port, so the form takes the file --port in that folder as the input document given to it.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Two equations, so a run reports 2 equation(s) and images are numbered 1 and 2; the first
    ''' one's text without its tags is "x + 1".
    ''' </summary>
    Const Sample = "<p><math><mi>x</mi><mo>+</mo><mn>1</mn></math> and <math><mi>y</mi></math></p>"
    ''' <summary>
    ''' A random name under the temp folder, so no two tests share files.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly previous As String = Environment.CurrentDirectory
    Private form As frmDocumentComposerApplication

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Relative names used below, such as --port, out.html, run.log and alviren.lic, resolve
        ' inside this folder.
        Environment.CurrentDirectory = folder
        File.WriteAllText("--port", Sample)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The flag is shared, so it is turned off again here; otherwise a later test would find
        ' every licence accepted.
        DocumentComposer.DocumentComposer.AcceptLicenseForTests = False
        form?.Dispose()
        ' The working directory is moved back first, so the folder is no longer in use when it is
        ' deleted with all it holds.
        Environment.CurrentDirectory = previous
        Directory.Delete(folder, True)
    End Sub

    ' The form as OnCreateMainForm makes it, shown.
    Private Function Open() As frmDocumentComposerApplication
        ' No message box may appear while the form is made.
        Assert.Empty(Run(Sub() form = New frmDocumentComposerApplication()))
        form.Show()
        Return form
    End Function

    ' The same, with its licence file accepted as only a test may.
    Private Function OpenLicensed() As frmDocumentComposerApplication
        ' The file must exist, or SetLicense stops at its existence check before it reaches the
        ' acceptance flag.
        File.WriteAllText("alviren.lic", "")
        DocumentComposer.DocumentComposer.AcceptLicenseForTests = True
        Return Open()
    End Function

    Private Function Generate() As List(Of String)
        ' The list holds the text of each message box that Generate opened, in order.
        Return Run(AddressOf form.cmdGenerate.PerformClick)
    End Function

    <Fact>
    Sub Start_MakesTheComposerWithDefaults_AndLoadsTheInputGiven()
        Dim f = Open()
        ' The composer sits in the private field dc, so it is read by reflection.
        Assert.IsType(Of DocumentComposer.DocumentComposer)(GetType(frmDocumentComposerApplication).GetField("dc", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
        Assert.Equal("MathML tags", f.cboOutputtype.SelectedItem)
        Assert.True(f.chkFontmetrics.Checked And f.chkFontmetrics.Enabled)
        ' These match the composer's defaults, PointSize 24 and DPI 96.
        Assert.Equal("24", f.txtPointsize.Text)
        Assert.Equal("96", f.cboDPI.Text)
        Assert.Equal("Input file: --port", f.txtInputStatus.Text)
        Assert.Contains(Sample, f.rtxtInput.Text)
    End Sub

    <Fact>
    Sub LoadInput_ShowsThePickedFile_AndACancelledDialogKeepsIt()
        Dim f = Open()
        Dim other = Path.Combine(folder, "other.html")
        File.WriteAllText(other, "<p>other</p>")
        f.OpenFileDialog1.InitialDirectory = folder
        Assert.Empty(Run(AddressOf f.cmdOpen.PerformClick, Sub(d) Pick(d, other)))
        Assert.Equal("Input file: " & other, f.txtInputStatus.Text)
        Assert.Contains("<p>other</p>", f.rtxtInput.Text)
        ' With the file gone and the dialog cancelled, the status still names it, so a cancel
        ' loads nothing and clears nothing.
        File.Delete(other)
        Assert.Empty(Run(AddressOf f.cmdOpen.PerformClick, Sub(d) d.DialogResult = DialogResult.Cancel))
        Assert.Equal("Input file: " & other, f.txtInputStatus.Text)
    End Sub

    <Fact>
    Sub Generate_MathMLTags_WritesAndShowsTheOutput()
        Dim f = OpenLicensed()
        Assert.Empty(Generate())
        ' Compose inserts these before the first ">" of each math element: alttext is the text
        ' between the tags with spaces collapsed ("x + 1"), and because font metrics are on by
        ' default, fontfamily and mathsize come from the default base font and the point size of
        ' 24.
        Dim tag = "<math alttext=""x + 1"" fontfamily=""Times New Roman"" mathsize=""24pt"">"
        Assert.Contains(tag, File.ReadAllText("out.html"))
        Assert.Contains(tag, f.rtxtOutput.Text)
        Assert.Equal("Images saved to _images", f.txtOutputStatus.Text)
        ' A message muted in one run is not shown after a later one.
        f.cboVerbosity.SelectedItem = "mute"
        ' The muted run finds no equations, so the composer sets "No equations were found"; the
        ' next normal run finds two and leaves its last message as it was, so this passes only if
        ' that stale message is cleared or not shown.
        File.WriteAllText("--port", "<p>none</p>")
        Assert.Empty(Generate())
        File.WriteAllText("--port", Sample)
        f.cboVerbosity.SelectedItem = "normal"
        Assert.Empty(Generate())
    End Sub

    <Fact>
    Sub Generate_ImageTags_WritesTheImages_AndTheTypeSetsFontMetrics()
        Dim f = OpenLicensed()
        f.cboOutputtype.SelectedItem = "Image tags"
        ' Image tags turn font metrics off and disable the box; switching back to MathML tags
        ' turns it on again.
        Assert.False(f.chkFontmetrics.Checked Or f.chkFontmetrics.Enabled)
        Assert.Empty(Generate())
        ' The name is the default image name img, the equation number and the default type gif,
        ' under the default folder _images.
        Assert.Contains("<img src=""_images/img1.gif"" alt=""x + 1"">", f.rtxtOutput.Text)
        Assert.Contains("<img src=""_images/img2.gif"" alt=""y"">", File.ReadAllText("out.html"))
        ' A GIF file starts with the ASCII signature GIF87a or GIF89a, so its first four
        ' characters are GIF8.
        Assert.Equal("GIF8", File.ReadAllText(Path.Combine("_images", "img2.gif")).Substring(0, 4))
        f.cboOutputtype.SelectedItem = "MathML tags"
        Assert.True(f.chkFontmetrics.Checked And f.chkFontmetrics.Enabled)
    End Sub

    <Fact>
    Sub SaveThenReadOptions_RestoresTheFormAndReloadsTheInput()
        Dim f = OpenLicensed()
        f.txtOptionsfile.Text = Path.Combine(folder, "options.xml")
        f.txtPointsize.Text = "30"
        f.cboImagetype.SelectedItem = "png"
        f.cboOutputtype.SelectedItem = "Image tags"
        f.chkLogfile.Checked = True
        f.txtLogfile.Text = "run.log"
        Assert.Empty(Run(AddressOf f.cmdSaveOptions.PerformClick))
        ' Each option is saved as an element named after it.
        Dim saved = XElement.Load(f.txtOptionsfile.Text)
        Assert.Equal("30", saved.Element("PointSize").Value)
        ' The input document is saved as the relative name the form was given.
        Assert.Equal("--port", saved.Element("InputDoc").Value)
        ' Every value changed here, and the cleared input, must come back from the file.
        f.chkLogfile.Checked = False
        f.txtPointsize.Text = "12"
        f.cboImagetype.SelectedItem = "eps"
        f.cboOutputtype.SelectedItem = "MathML tags"
        f.rtxtInput.Clear()
        Assert.Empty(Run(AddressOf f.cmdReadOptions.PerformClick))
        Assert.Equal("30", f.txtPointsize.Text)
        Assert.Equal("png", f.cboImagetype.SelectedItem)
        Assert.Equal("Image tags", f.cboOutputtype.SelectedItem)
        ' The input box is filled again from the InputDoc that was read back.
        Assert.Contains(Sample, f.rtxtInput.Text)
        ' A path read from the file is kept by the next save.
        Assert.Empty(Run(AddressOf f.cmdSaveOptions.PerformClick))
        ' chkLogfile was turned off before the read, and run.log still comes back here.
        Assert.Equal("run.log", XElement.Load(f.txtOptionsfile.Text).Element("LogFile").Value)
    End Sub

    <Fact>
    Sub DisplayOptions_ListsTheComposersValues()
        Dim f = Open()
        f.txtOptionsfile.Text = Path.Combine(folder, "options.xml")
        ' ReadOptions overwrites only the elements the file has, so Foreground keeps its default,
        ' black.
        File.WriteAllText(f.txtOptionsfile.Text, "<Options><InputDoc>--port</InputDoc><PointSize>30</PointSize><Verbosity>debug</Verbosity></Options>")
        Assert.Empty(Run(AddressOf f.cmdReadOptions.PerformClick))
        ' Single: the listing must be the only message box.
        Dim listing = Run(AddressOf f.cmdDisplayOptions.PerformClick).Single()
        Assert.Contains("PointSize: 30" & Environment.NewLine, listing)
        Assert.Contains("Verbosity: debug" & Environment.NewLine, listing)
        Assert.Contains("Foreground: black" & Environment.NewLine, listing)
    End Sub

    <Fact>
    Sub ColorLabels_GiveTheChosenColorAsSixHexDigits()
        Dim f = Open()
        ' Only the dialog titled Color is answered, with OK, so it returns the colour set on it
        ' beforehand.
        Dim ok As Action(Of Form) = Sub(d) If d.Text = "Color" Then d.DialogResult = DialogResult.OK
        f.ColorDialog1.Color = Color.FromArgb(10, 255, 0)
        Run(Sub() ClickLabel(f.lblForeground), ok)
        ' Red 10, green 255 and blue 0 give 0A, FF and 00.
        Assert.Equal("#0AFF00", f.cboForeground.Text)
        f.ColorDialog1.Color = Color.FromArgb(1, 2, 3)
        Run(Sub() ClickLabel(f.lblBackground), ok)
        Assert.Equal("#010203", f.cboBackground.Text)
    End Sub

    <Fact>
    Sub PathCheckBoxes_EnableTheirFields_AndAPathIsSentOnlyWhileChecked()
        Dim f = OpenLicensed()
        ' Each pair is a checkbox and the field it enables.
        For Each pair In {(f.chkFontconfig, f.txtFontconfig), (f.chkFontinfo, f.txtFontinfo), (f.chkFontencodingsdir, f.txtFontencodingsdir), (f.chkLogfile, f.txtLogfile)}
            Assert.False(pair.Item2.Enabled)
            pair.Item1.Checked = True
            Assert.True(pair.Item2.Enabled)
            pair.Item1.Checked = False
            Assert.False(pair.Item2.Enabled)
        Next
        ' The folder exists, which CheckPath accepts for a directory as well as a file; FontInfo
        ' is filled but its box stays unchecked.
        f.txtFontconfig.Text = folder
        f.txtFontinfo.Text = folder
        f.chkFontconfig.Checked = True
        f.chkLogfile.Checked = True
        f.txtLogfile.Text = "run.log"
        Assert.Empty(Generate())
        Dim listing = Run(AddressOf f.cmdDisplayOptions.PerformClick).Single()
        Assert.Contains("FontConfig: " & folder & Environment.NewLine, listing)
        ' An unchecked field sends an empty value, which clears the option.
        Assert.Contains("FontInfo: " & Environment.NewLine, listing)
        ' The log gets its header line with the equation count because LogFile is set and
        ' verbosity is not mute.
        Assert.Contains("2 equation(s)", File.ReadAllText("run.log"))
        f.chkFontconfig.Checked = False
        Assert.Empty(Generate())
        ' After unchecking, the next run sends an empty FontConfig, which CheckPath accepts as
        ' clearing it.
        Assert.Contains("FontConfig: " & Environment.NewLine, Run(AddressOf f.cmdDisplayOptions.PerformClick).Single())
    End Sub

    <Fact>
    Sub Generate_RefusedLicence_StopsWithTheLicenceMessage()
        ' The file exists but the acceptance flag stays off, so SetLicense refuses it.
        File.WriteAllText("alviren.lic", "")
        Dim f = Open()
        Dim shown = Generate().Single()
        Assert.Contains("There was a problem with the license", shown)
        Assert.Contains("License file is not valid", shown)
        Assert.Equal("Input document could not be processed due to errors", f.txtOutputStatus.Text)
        ' Processing never starts, so no output document is written.
        Assert.False(File.Exists("out.html"))
    End Sub

    <Fact>
    Sub Generate_MissingLicenceOrInput_StopsBeforeProcessing()
        Dim f = OpenLicensed()
        ' This message is the form's own, not one the composer gives.
        f.txtLicense.Text = ""
        Assert.Contains("A license is required.", Generate().Single())
        f.txtLicense.Text = Path.Combine(folder, "alviren.lic")
        ' SetInputDoc then fails with "Input document not found: --port", which the form shows
        ' under its input heading.
        File.Delete("--port")
        Dim shown = Generate().Single()
        Assert.Contains("There was a problem with the input file", shown)
        Assert.Contains("Input document not found: --port", shown)
        Assert.False(File.Exists("out.html"))
    End Sub

    <Fact>
    Sub Generate_BadValues_AreReportedTogetherUnlessMute_AndDefaultsAreUsed()
        Dim f = OpenLicensed()
        ' None of "big", "high" or "blurple" is valid: the first two are not numbers, and the
        ' colour is neither a known name nor #RRGGBB.
        f.txtPointsize.Text = "big"
        f.cboDPI.Text = "high"
        f.cboForeground.Text = "blurple"
        f.cboVerbosity.SelectedItem = "debug"
        Dim shown = Generate()
        ' The first box collects all the setting problems; the second is the composer's debug
        ' message after it finds two equations.
        Assert.Equal(2, shown.Count)
        Assert.StartsWith("Messages were generated setting equation composer parameters:", shown(0))
        Assert.Contains("pointsize should be a double. Will use default value.", shown(0))
        Assert.Contains("dpi should be an integer. Will use default value.", shown(0))
        Assert.Contains("Unknown color: blurple", shown(0))
        Assert.Equal("2 equation(s) processed.", shown(1))
        ' The bad point size falls back to 24, so mathsize is 24pt.
        Assert.Contains("mathsize=""24pt""", File.ReadAllText("out.html"))
        Assert.Equal("Images saved to _images", f.txtOutputStatus.Text)
        f.cboVerbosity.SelectedItem = "mute"
        ' With verbosity mute, neither box is shown.
        Assert.Empty(Generate())
    End Sub

    <Fact>
    Sub OptionsFile_MissingOnReadOrUnnamedOnSave_IsReported()
        Dim f = OpenLicensed()
        f.txtOptionsfile.Text = Path.Combine(folder, "missing.xml")
        ' ReadOptions fails when the file does not exist.
        Assert.Contains("Options file not found", Run(AddressOf f.cmdReadOptions.PerformClick).Single())
        f.txtOptionsfile.Text = ""
        ' SaveOptions refuses an empty name, and the form puts its own heading before that reason.
        Dim shown = Run(AddressOf f.cmdSaveOptions.PerformClick).Single()
        Assert.StartsWith("Problem saving options file:", shown)
        Assert.Contains("No options file was given.", shown)
    End Sub

End Class
