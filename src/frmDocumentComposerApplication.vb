' A Windows form drives a late-bound COM document composer, created by its ProgID, that turns an
' input document into an output file. The controls hold every setting; setOptions pushes them all
' into the composer, and processDocument calls setOptions, runs the composer and then loads the
' output file into the output box. Saving options also runs setOptions first. Reading options
' loads a file into the composer, and getOptions then copies the composer's values back into the
' controls. Every failed composer call is followed by GetLastMessage and ClearLastMessage, so an
' old message never leaks into a later report.
Option Explicit On

Imports System.IO

Public Class frmDocumentComposerApplication

    ''' <summary>
    ''' Declared without a type, so it is Object and every call on it is late-bound. The constructor
    ''' exits the process if it cannot be created, so every later method can use it without
    ''' checking.
    ''' </summary>
    Dim dc ' DocumentComposer
    ''' <summary>
    ''' Path of the input document, shared by readInputFile, setOptions and getOptions. It can be
    ''' set by the constructor default, the command line, the open dialog or the composer's stored
    ''' value.
    ''' </summary>
    Dim inputfile
    ''' <summary>
    ''' Holds only the first command-line argument, if there is one.
    ''' </summary>
    Dim arg = ""
    ''' <summary>
    ''' The order matters: create the composer, fill in defaults, push them with setOptions, apply
    ''' any command-line input path, then load the input text. A command-line path is applied after
    ''' setOptions, so it reaches the composer only on the next Generate or Save Options.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        tipOutputfile.SetToolTip(lblOutputfile, _
        "The output file specifies a directory for all output and" & Environment.NewLine & _
        "the name of the file that will be generated")

        tipImagefolder.SetToolTip(lblImagefolder, _
        "The image folder specifies a directory relative to the" & Environment.NewLine & _
        "output directory where the images files will be created")

        ' Create a new DocumentComposer
        Try
            ' Uses late binding by ProgID. On failure it exits with code -1, because no other
            ' method can work without the composer.
            dc = CreateObject("MathFlowSDK.DocumentComposer")
        Catch ex As Exception
            MsgBox("The application could not create a Document Composer." & Environment.NewLine & "Make sure the DocumentComposer.dll has been registered using regsvr32")
            Environment.Exit(-1)
        End Try

        ' The default input file sits in the parent of the working directory. For example, with
        ' C:\apps\demo, i is the index of the last backslash, the substring is C:\apps and
        ' inputfile becomes C:\apps\input.html.
        Dim i = Environment.CurrentDirectory.LastIndexOf(Path.DirectorySeparatorChar)
        inputfile = Environment.CurrentDirectory.Substring(0, i) & "\input.html"
        ' The default license path is in the working directory itself, not its parent.
        txtLicense.Text = Environment.CurrentDirectory & "\alviren.lic"

        ' Set the default options
        cboForeground.SelectedItem = "black"
        cboBackground.SelectedItem = "white"
        txtPointsize.Text = "24"
        cboDPI.SelectedItem = "96"
        cboBasefont.SelectedItem = "Times New Roman"
        txtFontconfig.Text = ""
        ' Each optional path box stays disabled until its checkbox is ticked; the CheckedChanged
        ' handlers below toggle it.
        txtFontconfig.Enabled = False
        txtFontinfo.Text = ""
        txtFontinfo.Enabled = False
        txtFontencodingsdir.Text = ""
        txtFontencodingsdir.Enabled = False
        txtOutputfile.Text = Environment.CurrentDirectory & "\out.html"
        cboOutputtype.SelectedItem = "MathML tags"
        txtImagefolder.Text = "_images"
        txtImagename.Text = "img"
        cboImagetype.SelectedItem = "gif"
        chkFontmetrics.Checked = True
        chkAlttext.Checked = True
        txtLogfile.Text = ""
        txtLogfile.Enabled = False
        cboVerbosity.SelectedItem = "normal"

        ' Only the path is shown here. The file is not read at startup; it is loaded only by the
        ' Read Options button.
        Dim d = Environment.CurrentDirectory & "\options.xml"
        If File.Exists(d) Then
            txtOptionsfile.Text = d
        Else
            txtOptionsfile.Text = ""
        End If
        ' Every exception is swallowed so the form still opens, for example when a blank license
        ' makes setOptions throw. setOptions may still show its own message box about collected
        ' warnings.
        Try
            setOptions()
        Catch ex As Exception
        End Try

        'get a possible input document from the command line
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Only the first argument is used; any others are ignored.
            arg = My.Application.CommandLineArgs.Item(0)
            inputfile = arg
        End If

        ' Read the input file
        readInputFile()

    End Sub


    ' Determine if all the data needed for processing the input file and
    ' generating an output file is available.  If so process the file.

    '------------------------------------------
    Private Function processDocument()
        ' Returns True only when options were set, the composer ran, and the output file could be
        ' read back. Every failure shows a message and returns False, which cmdGenerate_Click
        ' turns into a status line.
        rtxtOutput.Clear()

        'call the document composer's process document function

        Try
            setOptions()
        Catch ex As ArgumentException
            ' An ArgumentException is thrown by setOptions itself and carries its own text. Any
            ' other exception comes from the composer, so its text is read from GetLastMessage
            ' instead.
            MsgBox("Problem setting options:" & Environment.NewLine & ex.Message)
            Return False
        Catch ex As Exception
            MsgBox("Problem setting options:" & Environment.NewLine & dc.GetLastMessage)
            dc.ClearLastMessage()
            Return False
        End Try


        Try
            ' Runs with the options that setOptions has just pushed, so the result always reflects
            ' the current state of the controls.
            dc.ProcessDocument()
        Catch ex As Exception
            MsgBox("Input document could not be processed:" & Environment.NewLine & dc.GetLastMessage)
            dc.ClearLastMessage()
            Return False
        End Try

        ' The output file is read back so the generated document can be shown. A failure here also
        ' clears the status line.
        Dim s As StreamReader
        Try
            s = File.OpenText(txtOutputfile.Text)
        Catch ex As Exception
            txtOutputStatus.Text = ""
            MsgBox("Error reading file: " & txtOutputfile.Text)
            dc.ClearLastMessage()
            Return False
        End Try

        Dim c = ""
        Do While Not s.EndOfStream
            ' Reading line by line rebuilds the text with Environment.NewLine and a trailing
            ' newline. For example, "a" LF "b" becomes "a" CRLF "b" CRLF.
            c = c + s.ReadLine & Environment.NewLine
        Loop
        s.Close()

        rtxtOutput.Text = c

        ' Display the most recent message from the document composer

        If dc.GetLastMessage <> "" And cboVerbosity.SelectedItem <> "mute" Then
            MsgBox(dc.GetLastMessage)
        End If
        ' Clearing here means the next operation starts with no leftover message.
        dc.ClearLastMessage()

        Return True

    End Function

    ' Recognize when Generate Output button is clicked

    '------------------------------------------
    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        rtxtOutput.Clear()
        If processDocument() Then
            ' The folder is read from the composer rather than the text box, so it shows the value
            ' the composer actually holds.
            txtOutputStatus.Text = "Images saved to " & dc.GetImageFolder()
        Else
            txtOutputStatus.Text = "Input document could not be processed due to errors"
        End If

    End Sub

    ' Recognize when Load Input File button is clicked

    '------------------------------------------
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click

        OpenFileDialog1.Title = "Open Input File"
        OpenFileDialog1.FilterIndex = 1
        ' Resetting the name lets an empty FileName after ShowDialog stand for a cancel, which
        ' exits without changing inputfile.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If

        inputfile = OpenFileDialog1.FileName

        readInputFile()
    End Sub

    ''' <summary>
    ''' Fills only the input text box. The composer gets the path later, from setOptions. If the
    ''' file cannot be opened, the status is cleared and the box keeps its earlier text.
    ''' </summary>
    Private Sub readInputFile()
        Dim s As StreamReader
        Try
            s = File.OpenText(inputfile)
            txtInputStatus.Text = "Input file: " + inputfile
        Catch ex As Exception
            txtInputStatus.Text = ""
            MsgBox("Error reading file: " + inputfile)
            Return
        End Try

        Dim c = ""

        Do While Not s.EndOfStream
            c = c + s.ReadLine & Environment.NewLine
        Loop
        s.Close()

        rtxtInput.Text = c

    End Sub

    ' Set the appropriate options when the type of output is changed

    '------------------------------------------
    Private Sub cboOutputtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOutputtype.SelectedIndexChanged

        ' Image output forces font metrics off and locks the box. MathML output re-enables it and
        ' checks it. Any other item leaves the box as it is.
        If cboOutputtype.SelectedItem.StartsWith("Image") Then
            chkFontmetrics.Checked = False
            chkFontmetrics.Enabled = False
        End If

        If cboOutputtype.SelectedItem.StartsWith("MathML") Then
            chkFontmetrics.Checked = True
            chkFontmetrics.Enabled = True
        End If

    End Sub

    ' Call the document composer routines for setting options and report any
    ' errors that occur.

    '------------------------------------------
    Private Sub setOptions()
        ' Set the appropriate options in the document composer
        Dim msg = ""    ' message returned from document composer
        ' Failures in optional setters are gathered here, each preceded by LINE, and shown once at
        ' the end. Only a missing or rejected license or input file aborts, by throwing an
        ' ArgumentException.
        Dim messages = ""   ' holds the accumlation of all messages from the document composer
        Dim LINE = "--------------------" & Environment.NewLine  ' separates messages
        Try
            dc.SetVerbosity(cboVerbosity.SelectedItem)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        ' Only set this option if logging is requested
        If chkLogfile.Checked Then
            Try
                dc.SetLogFile(txtLogfile.Text)
            Catch ex As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
        Else
            ' With logging unchecked, an empty path is sent so the composer holds no log file. Any
            ' error from that call is discarded without a message.
            Try
                dc.SetLogFile("")
            Catch ex As Exception
                dc.ClearLastMessage()
            End Try
        End If

        ' A blank license is rejected before the composer is called. It is checked before the
        ' input file, so a blank license is reported first.
        If txtLicense.Text = "" Then
            dc.ClearLastMessage()
            Throw New ArgumentException("A license is required.  Processing cannot continue without one.")
        Else
            Try
                dc.SetLicense(txtLicense.Text)
            Catch ex As Exception
                ' This replaces the collected messages instead of adding to them, so the thrown
                ' text carries only the license message.
                messages = dc.GetLastMessage()
                dc.ClearLastMessage()
                Throw New ArgumentException("There was a problem with the license.  Processing cannot continue until it is resolved:" _
                        & Environment.NewLine & messages)
            End Try
        End If


        ' Set the appropriate options in the document composer
        If inputfile = "" Then
            ' Only an empty path is caught here; a path to a file that does not exist is left to
            ' SetInputDoc to reject.
            Throw New ArgumentException("An input file is required.  Processing cannot continue without one.")
        Else
            Try
                dc.SetInputDoc(inputfile)
            Catch ex As Exception
                messages = dc.GetLastMessage()
                dc.ClearLastMessage()
                Throw New ArgumentException("There was a problem with the input file.  Processing cannot continue until it is resolved:" _
                 & Environment.NewLine & messages & Environment.NewLine)
            End Try
        End If


        Try
            dc.SetForeground(cboForeground.Text)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            dc.SetBackground(cboBackground.Text)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            ' CDbl turns "24" into 24.0. Text such as "abc", or an empty box, raises
            ' InvalidCastException; the user is told a default will be used and 0.0 is sent in
            ' place of the value.
            dc.SetPointSize(CDbl(txtPointsize.Text))
        Catch ex As InvalidCastException
            messages = messages + LINE + "pointsize should be a double. Will use default value." + Environment.NewLine
            Try
                dc.SetPointSize(0.0)
            Catch ex2 As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
            dc.ClearLastMessage()
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            ' CInt rounds to even, so "96.5" gives 96 and "97.5" gives 98. Text that is not a
            ' number falls back to sending 0, as for point size.
            dc.SetDPI(CInt(cboDPI.Text))
        Catch ex As InvalidCastException
            messages = messages + LINE + "dpi should be an integer. Will use default value." + Environment.NewLine
            Try
                dc.SetDPI(0)
            Catch ex2 As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
            dc.ClearLastMessage()
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            dc.SetBaseFont(cboBasefont.Text)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        ' The three font paths follow the same pattern as the log file: send the path only while
        ' the box is checked, otherwise send an empty string and drop any error.
        If chkFontconfig.Checked Then
            Try
                dc.SetFontConfig(txtFontconfig.Text)
            Catch ex As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
        Else
            Try
                dc.SetFontConfig("")
            Catch ex As Exception
                dc.ClearLastMessage()
            End Try
        End If

        If chkFontinfo.Checked Then
            Try
                dc.SetFontInfo(txtFontinfo.Text)
            Catch ex As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
        Else
            Try
                dc.SetFontInfo("")
            Catch ex As Exception
                dc.ClearLastMessage()
            End Try
        End If

        If chkFontencodingsdir.Checked Then
            Try
                dc.SetFontEncodingsDir(txtFontencodingsdir.Text)
            Catch ex As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
        Else
            Try
                dc.SetFontEncodingsDir("")
            Catch ex As Exception
                dc.ClearLastMessage()
            End Try
        End If

        Try
            dc.SetOutputDoc(txtOutputfile.Text)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        ' Only the exact item "Image tags" maps to "images"; anything else, including "MathML
        ' tags", sends "mathml". getOptions applies the reverse mapping.
        If cboOutputtype.SelectedItem = "Image tags" Then
            Try
                dc.SetOutputType("images")
            Catch ex As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
        Else
            Try
                dc.SetOutputType("mathml")
            Catch ex As Exception
                msg = dc.GetLastMessage()
                If msg <> "" Then
                    messages = messages + LINE + msg + Environment.NewLine
                End If
                dc.ClearLastMessage()
            End Try
        End If

        Try
            ' Sent after the output type, reading the checkbox that
            ' cboOutputtype_SelectedIndexChanged may have forced.
            dc.SetFontMetrics(chkFontmetrics.Checked)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            dc.SetAltText(chkAlttext.Checked)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            dc.SetImageFolder(txtImagefolder.Text)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            dc.SetImageName(txtImagename.Text)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        Try
            dc.SetImageType(cboImagetype.SelectedItem)
        Catch ex As Exception
            msg = dc.GetLastMessage()
            If msg <> "" Then
                messages = messages + LINE + msg + Environment.NewLine
            End If
            dc.ClearLastMessage()
        End Try

        ' These warnings do not stop processing. setOptions returns normally after showing them,
        ' unless verbosity is "mute".
        If messages <> "" And cboVerbosity.SelectedItem <> "mute" Then
            MsgBox("Messages were generated setting equation composer parameters:" _
                & Environment.NewLine & messages)
        End If
    End Sub

    ' Read the options out of the document composer and update the interface

    '------------------------------------------
    Private Sub getOptions()
        ' Populate the user interface values with the current settings in the
        ' document composer
        Try
            ' The first getter that fails stops the rest. Controls filled before the failure keep
            ' their new values, and later ones keep their old values.
            txtLicense.Text = dc.GetLicense()
            inputfile = dc.GetInputDoc()
            ' Reloads the input box from the path the composer holds, so the text shown matches
            ' the restored setting.
            readInputFile()
            cboForeground.Text = dc.GetForeground()
            cboBackground.Text = dc.GetBackground()
            txtPointsize.Text = dc.GetPointSize()
            cboDPI.Text = dc.GetDPI()
            txtOutputfile.Text = dc.GetOutputDoc()
            If dc.GetOutputType() = "images" Then
                cboOutputtype.SelectedItem = "Image tags"
            Else
                cboOutputtype.SelectedItem = "MathML tags"
            End If
            chkFontmetrics.Checked = dc.IsFontMetricsEnabled()
            chkAlttext.Checked = dc.IsAltTextEnabled()
            cboBasefont.Text = dc.GetBaseFont()
            ' setOptions sends the font and log paths only while their box is checked, so each box
            ' is checked when a path was read, and the path is kept on the next call.
            txtFontconfig.Text = dc.GetFontConfig()
            chkFontconfig.Checked = txtFontconfig.Text <> ""
            txtFontinfo.Text = dc.GetFontInfo()
            chkFontinfo.Checked = txtFontinfo.Text <> ""
            txtFontencodingsdir.Text = dc.GetFontEncodingsDir()
            chkFontencodingsdir.Checked = txtFontencodingsdir.Text <> ""
            txtImagefolder.Text = dc.GetImageFolder()
            txtImagename.Text = dc.GetImageName()
            cboImagetype.SelectedItem = dc.GetImageType()
            txtLogfile.Text = dc.GetLogFile()
            chkLogfile.Checked = txtLogfile.Text <> ""
            cboVerbosity.SelectedItem = dc.GetVerbosity()
        Catch ex As Exception
            MsgBox("Problem getting document composer parameters:" & Environment.NewLine & dc.GetLastMessage)
            dc.ClearLastMessage()
            Exit Sub
        End Try

    End Sub

    ' Display the options settings in the document composer

    '------------------------------------------
    Private Sub displayOptions()
        ' Display the current settings in the document composer in a message box
        Dim msg = ""
        ' Values are read from the composer, not the controls, so edits made on the form appear
        ' here only after setOptions has run. If any getter fails, no partial list is shown.
        Try
            msg = msg & "License: " & dc.GetLicense() & Environment.NewLine
            msg = msg & "InputDoc: " & dc.GetInputDoc() & Environment.NewLine
            msg = msg & "Foreground: " & dc.GetForeground() & Environment.NewLine
            msg = msg & "Background: " & dc.GetBackground() & Environment.NewLine
            msg = msg & "PointSize: " & dc.GetPointSize() & Environment.NewLine
            msg = msg & "DPI: " & dc.GetDPI() & Environment.NewLine
            msg = msg & "OutputDoc: " & dc.GetOutputDoc() & Environment.NewLine
            msg = msg & "OutputType: " & dc.GetOutputType() & Environment.NewLine
            msg = msg & "FontMetrics: " & dc.IsFontMetricsEnabled() & Environment.NewLine
            msg = msg & "AltText: " & dc.IsAltTextEnabled() & Environment.NewLine
            msg = msg & "BaseFont: " & dc.GetBaseFont() & Environment.NewLine
            msg = msg & "FontConfig: " & dc.GetFontConfig() & Environment.NewLine
            msg = msg & "FontInfo: " & dc.GetFontInfo() & Environment.NewLine
            msg = msg & "FontEncodingsDir: " & dc.GetFontEncodingsDir() & Environment.NewLine
            msg = msg & "ImageFolder: " & dc.GetImageFolder() & Environment.NewLine
            msg = msg & "ImageName: " & dc.GetImageName() & Environment.NewLine
            msg = msg & "ImageType: " & dc.GetImageType() & Environment.NewLine
            msg = msg & "LogFile: " & dc.GetLogFile() & Environment.NewLine
            msg = msg & "Verbosity: " & dc.GetVerbosity() & Environment.NewLine
        Catch ex As Exception
            MsgBox("Problem getting document composer parameters:" & Environment.NewLine & dc.GetLastMessage)
            dc.ClearLastMessage()
            Exit Sub
        End Try
        MsgBox(msg)
    End Sub

    ' Recognize when Display Options button is clicked

    '------------------------------------------
    Private Sub cmdDisplayOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplayOptions.Click
        ' Shows the composer's current settings without pushing the form's values first.
        displayOptions()
    End Sub

    ' Recognize when Save Options button is clicked

    '------------------------------------------
    Private Sub cmdSaveOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveOptions.Click
        Dim msg As String
        Try
            ' setOptions runs first, so the saved file reflects the controls. A blank license or
            ' input path stops the save with an ArgumentException.
            setOptions()
            dc.SaveOptions(txtOptionsfile.Text)
        Catch ex As ArgumentException
            ' Prefers the composer's message and falls back to the exception text, for example
            ' when the license box is blank.
            msg = dc.GetLastMessage()
            If msg <> "" Then
                MsgBox("Problem saving options file:" & Environment.NewLine & msg)
            Else
                MsgBox("Problem saving options file:" & Environment.NewLine & ex.Message)
            End If
        Catch ex As Exception
            MsgBox("Problem saving options file:" & Environment.NewLine & dc.GetLastMessage)
            dc.ClearLastMessage()
        End Try
    End Sub

    ' Recognize when Read Options button is clicked

    '------------------------------------------
    Private Sub cmdReadOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReadOptions.Click
        Try
            ' The composer's options are cleared before the file is read. Only after both calls
            ' succeed does getOptions copy the result into the controls.
            dc.ClearOptions()
            dc.ReadOptions(txtOptionsfile.Text)
        Catch ex As Exception
            MsgBox("Problem reading options file:" & Environment.NewLine & dc.GetLastMessage)
            dc.ClearLastMessage()
            Exit Sub
        End Try
        getOptions()
    End Sub


    Private Sub lblForeground_MouseOver(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblForeground.MouseMove
        ' The hand cursor marks the label as clickable; clicking it opens the color dialog.
        System.Windows.Forms.Cursor.Current = Cursors.Hand
    End Sub

    Private Sub lblForeground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblForeground.Click
        If ColorDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If
        ' Hex gives no leading zero, so each channel is padded to two digits. For example, R=5,
        ' G=200 and B=0 give "05", "C8" and "00", so the text becomes "#05C800".
        Dim r As String = Hex(ColorDialog1.Color.R)
        If r.Length = 1 Then r = "0" & r
        Dim g As String = Hex(ColorDialog1.Color.G)
        If g.Length = 1 Then g = "0" & g
        Dim b As String = Hex(ColorDialog1.Color.B)
        If b.Length = 1 Then b = "0" & b
        cboForeground.Text = "#" & r & g & b
    End Sub

    Private Sub lblBackground_MouseOver(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblBackground.MouseMove
        System.Windows.Forms.Cursor.Current = Cursors.Hand
    End Sub

    Private Sub lblBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackground.Click
        ' Shares ColorDialog1 with the foreground label, so the dialog opens on whichever color
        ' was picked last.
        If ColorDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If
        Dim r As String = Hex(ColorDialog1.Color.R)
        If r.Length = 1 Then r = "0" & r
        Dim g As String = Hex(ColorDialog1.Color.G)
        If g.Length = 1 Then g = "0" & g
        Dim b As String = Hex(ColorDialog1.Color.B)
        If b.Length = 1 Then b = "0" & b
        cboBackground.Text = "#" & r & g & b
    End Sub

    Private Sub chkFontconfig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFontconfig.CheckedChanged
        ' Disabling the box keeps its text, but setOptions sends an empty path while the box is
        ' unchecked.
        txtFontconfig.Enabled = chkFontconfig.Checked
    End Sub

    Private Sub chkFontinfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFontinfo.CheckedChanged
        txtFontinfo.Enabled = chkFontinfo.Checked
    End Sub

    Private Sub chkFontencodingsdir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFontencodingsdir.CheckedChanged
        txtFontencodingsdir.Enabled = chkFontencodingsdir.Checked
    End Sub

    Private Sub chkLogfile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogfile.CheckedChanged
        ' The same rule applies to the log path: its text is kept but ignored by setOptions while
        ' unchecked.
        txtLogfile.Enabled = chkLogfile.Checked
    End Sub

End Class
