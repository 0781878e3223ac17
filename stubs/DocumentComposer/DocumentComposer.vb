' Stand-in for the outside document composer component, which cannot be had here. The form makes
' it with CreateObject and the ProgId below. It keeps the options that the form sets, checks them,
' and does a small version of the real work: each MathML equation of an HTML document is written
' out again as MathML or as an image tag with its image. A call that fails puts its reason in the
' last message and throws.
<ProgId("MathFlowSDK.DocumentComposer")>
Public Class DocumentComposer

    ''' <summary>
    ''' Off by default, so that every licence file is refused. Only a test's own call turns it on.
    ''' </summary>
    Public Shared AcceptLicenseForTests As Boolean = False

    ' The options and their defaults, named as in the form's options listing.
    Private Shared ReadOnly Names() As String = {"License", "InputDoc", "Foreground", "Background", "PointSize", "DPI",
        "OutputDoc", "OutputType", "FontMetrics", "AltText", "BaseFont", "FontConfig", "FontInfo", "FontEncodingsDir",
        "ImageFolder", "ImageName", "ImageType", "LogFile", "Verbosity"}
    Private Shared ReadOnly Defaults() As String = {"", "", "black", "white", "24", "96",
        "", "mathml", "True", "True", "Times New Roman", "", "", "",
        "_images", "img", "gif", "", "normal"}

    Private Shared ReadOnly Invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Private ReadOnly options As New Dictionary(Of String, String)
    Private licensed As Boolean = False
    Private lastMessage As String = ""
    Private equations As Integer
    Private imageFolderPath As String
    Private log As List(Of String)

    Public Sub New()
        ClearOptions()
    End Sub

    Public Sub ClearOptions()
        For i = 0 To Names.Length - 1
            options(Names(i)) = Defaults(i)
        Next
        licensed = False
    End Sub

    Public Function GetLastMessage() As String
        Return lastMessage
    End Function

    Public Sub ClearLastMessage()
        lastMessage = ""
    End Sub

    Private Sub Fail(ByVal message As String)
        lastMessage = message
        Throw New InvalidOperationException(message)
    End Sub

    ' Paths may come with Windows separators; elsewhere they are turned into the local one.
    Private Shared Function LocalPath(ByVal name As String) As String
        Return name.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    Private Function CheckChoice(ByVal value As String, ByVal what As String, ByVal ParamArray choices() As String) As String
        If Array.IndexOf(choices, value) < 0 Then
            Fail("Unknown " & what & ": " & value & " (one of " & String.Join(", ", choices) & " is expected)")
        End If
        Return value
    End Function

    Private Function CheckColor(ByVal value As String) As String
        If Not Regex.IsMatch(value, "^#[0-9A-Fa-f]{6}$") AndAlso Not Color.FromName(value).IsKnownColor Then
            Fail("Unknown color: " & value & " (a color name or #RRGGBB is expected)")
        End If
        Return value
    End Function

    ' An empty path clears the option; any other path must exist.
    Private Function CheckPath(ByVal value As String, ByVal what As String) As String
        If value <> "" AndAlso Not File.Exists(LocalPath(value)) AndAlso Not Directory.Exists(LocalPath(value)) Then
            Fail(what & " not found: " & value)
        End If
        Return value
    End Function

    Public Sub SetLicense(ByVal name As String)
        licensed = False
        If Not File.Exists(LocalPath(name)) Then Fail("License file not found: " & name)
        If Not AcceptLicenseForTests Then Fail("License file is not valid: " & name)
        options("License") = name
        licensed = True
    End Sub

    Public Sub SetInputDoc(ByVal name As String)
        If Not File.Exists(LocalPath(name)) Then Fail("Input document not found: " & name)
        options("InputDoc") = name
    End Sub

    Public Sub SetForeground(ByVal value As String)
        options("Foreground") = CheckColor(value)
    End Sub

    Public Sub SetBackground(ByVal value As String)
        options("Background") = CheckColor(value)
    End Sub

    ' 0 stands for the default.
    Public Sub SetPointSize(ByVal value As Double)
        options("PointSize") = CStr(If(value > 0, value, 24))
    End Sub

    Public Sub SetDPI(ByVal value As Integer)
        options("DPI") = CStr(If(value > 0, value, 96))
    End Sub

    Public Sub SetBaseFont(ByVal value As String)
        options("BaseFont") = value
    End Sub

    Public Sub SetFontConfig(ByVal value As String)
        options("FontConfig") = CheckPath(value, "Font config file")
    End Sub

    Public Sub SetFontInfo(ByVal value As String)
        options("FontInfo") = CheckPath(value, "Font info file")
    End Sub

    Public Sub SetFontEncodingsDir(ByVal value As String)
        options("FontEncodingsDir") = CheckPath(value, "Font encodings directory")
    End Sub

    Public Sub SetOutputDoc(ByVal value As String)
        options("OutputDoc") = value
    End Sub

    Public Sub SetOutputType(ByVal value As String)
        options("OutputType") = CheckChoice(value, "output type", "mathml", "images")
    End Sub

    Public Sub SetFontMetrics(ByVal value As Boolean)
        options("FontMetrics") = CStr(value)
    End Sub

    Public Sub SetAltText(ByVal value As Boolean)
        options("AltText") = CStr(value)
    End Sub

    Public Sub SetImageFolder(ByVal value As String)
        options("ImageFolder") = value
    End Sub

    Public Sub SetImageName(ByVal value As String)
        options("ImageName") = value
    End Sub

    Public Sub SetImageType(ByVal value As String)
        options("ImageType") = CheckChoice(value, "image type", "gif", "png", "eps")
    End Sub

    ' An empty name turns the log off.
    Public Sub SetLogFile(ByVal value As String)
        options("LogFile") = value
    End Sub

    Public Sub SetVerbosity(ByVal value As String)
        options("Verbosity") = CheckChoice(value, "verbosity", "mute", "normal", "debug")
    End Sub

    Public Function GetLicense() As String
        Return options("License")
    End Function

    Public Function GetInputDoc() As String
        Return options("InputDoc")
    End Function

    Public Function GetForeground() As String
        Return options("Foreground")
    End Function

    Public Function GetBackground() As String
        Return options("Background")
    End Function

    Public Function GetPointSize() As Double
        Return CDbl(options("PointSize"))
    End Function

    Public Function GetDPI() As Integer
        Return CInt(options("DPI"))
    End Function

    Public Function GetOutputDoc() As String
        Return options("OutputDoc")
    End Function

    Public Function GetOutputType() As String
        Return options("OutputType")
    End Function

    Public Function IsFontMetricsEnabled() As Boolean
        Return CBool(options("FontMetrics"))
    End Function

    Public Function IsAltTextEnabled() As Boolean
        Return CBool(options("AltText"))
    End Function

    Public Function GetBaseFont() As String
        Return options("BaseFont")
    End Function

    Public Function GetFontConfig() As String
        Return options("FontConfig")
    End Function

    Public Function GetFontInfo() As String
        Return options("FontInfo")
    End Function

    Public Function GetFontEncodingsDir() As String
        Return options("FontEncodingsDir")
    End Function

    Public Function GetImageFolder() As String
        Return options("ImageFolder")
    End Function

    Public Function GetImageName() As String
        Return options("ImageName")
    End Function

    Public Function GetImageType() As String
        Return options("ImageType")
    End Function

    Public Function GetLogFile() As String
        Return options("LogFile")
    End Function

    Public Function GetVerbosity() As String
        Return options("Verbosity")
    End Function

    Public Sub SaveOptions(ByVal name As String)
        If name = "" Then Fail("No options file was given.")
        Try
            Dim root As New XElement("Options")
            For Each key In Names
                root.Add(New XElement(key, options(key)))
            Next
            root.Save(LocalPath(name))
        Catch ex As Exception
            Fail("Options file could not be written: " & ex.Message)
        End Try
    End Sub

    Public Sub ReadOptions(ByVal name As String)
        If Not File.Exists(LocalPath(name)) Then Fail("Options file not found: " & name)
        Try
            For Each element In XElement.Load(LocalPath(name)).Elements()
                If options.ContainsKey(element.Name.LocalName) Then options(element.Name.LocalName) = element.Value
            Next
        Catch ex As Exception
            Fail("Options file could not be read: " & ex.Message)
        End Try
    End Sub

    ' Each <math> element of the input document is one equation, numbered from 1.
    Public Sub ProcessDocument()
        If Not licensed Then Fail("No valid license has been set.")
        Try
            Dim output = LocalPath(GetOutputDoc())
            imageFolderPath = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(output)), LocalPath(GetImageFolder()))
            equations = 0
            log = New List(Of String)
            Dim html = File.ReadAllText(LocalPath(GetInputDoc()))
            html = Regex.Replace(html, "<math\b[^>]*>.*?</math>", AddressOf Compose, RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            File.WriteAllText(output, html)
            log.Insert(0, DateTime.Now & " " & GetInputDoc() & " -> " & GetOutputDoc() & ": " & equations & " equation(s)")
            If GetLogFile() <> "" AndAlso GetVerbosity() <> "mute" Then File.AppendAllLines(LocalPath(GetLogFile()), log)
        Catch ex As Exception
            Fail("Processing failed: " & ex.Message)
        End Try
        If equations = 0 Then
            lastMessage = "No equations were found in " & GetInputDoc()
        ElseIf GetVerbosity() = "debug" Then
            lastMessage = equations & " equation(s) processed."
        End If
    End Sub

    Private Function Compose(ByVal equation As Match) As String
        equations += 1
        ' The speech text is the equation's text without its tags.
        Dim speech = WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(equation.Value, "<[^>]*>", " "), "\s+", " ").Trim())
        If GetVerbosity() = "debug" Then log.Add("Equation " & equations & ": " & speech)
        If GetOutputType() = "images" Then
            Dim name = GetImageName() & equations & "." & GetImageType()
            Directory.CreateDirectory(imageFolderPath)
            WriteImage(speech, Path.Combine(imageFolderPath, name))
            Dim tag = "<img src=""" & GetImageFolder().Replace("\", "/") & "/" & name & """"
            If IsAltTextEnabled() Then tag &= " alt=""" & WebUtility.HtmlEncode(speech) & """"
            Return tag & ">"
        End If
        Dim extra = ""
        If IsAltTextEnabled() Then extra &= " alttext=""" & WebUtility.HtmlEncode(speech) & """"
        If IsFontMetricsEnabled() Then extra &= " fontfamily=""" & GetBaseFont() & """ mathsize=""" & GetPointSize() & "pt"""
        Dim i = equation.Value.IndexOf(">")
        Return equation.Value.Substring(0, i) & extra & equation.Value.Substring(i)
    End Function

    ' The text in the base font, point size * DPI / 72 pixels high, foreground on background.
    Private Sub WriteImage(ByVal text As String, ByVal name As String)
        Dim fore = ColorTranslator.FromHtml(GetForeground())
        Dim back = ColorTranslator.FromHtml(GetBackground())
        If GetImageType() = "eps" Then
            Dim size = GetPointSize()
            Dim box = String.Format(Invariant, "0 0 {0} {1}", Math.Ceiling(text.Length * size * 0.6), Math.Ceiling(size * 1.25))
            File.WriteAllLines(name, {"%!PS-Adobe-3.0 EPSF-3.0", "%%BoundingBox: " & box,
                Rgb(back) & " setrgbcolor " & box & " rectfill",
                String.Format(Invariant, "/{0} findfont {1} scalefont setfont", GetBaseFont().Replace(" ", ""), size),
                String.Format(Invariant, "{0} setrgbcolor 0 {1} moveto ({2}) show", Rgb(fore), size * 0.25, Regex.Replace(text, "[()\\]", "\$0")),
                "showpage", "%%EOF"})
            Return
        End If
        Using font As New Font(GetBaseFont(), CSng(GetPointSize() * GetDPI() / 72), GraphicsUnit.Pixel)
            Dim measured As SizeF
            Using probe As New Bitmap(1, 1), g = Graphics.FromImage(probe)
                measured = g.MeasureString(text, font)
            End Using
            Using image As New Bitmap(Math.Max(1, CInt(Math.Ceiling(measured.Width))), Math.Max(1, CInt(Math.Ceiling(measured.Height)))),
                    g = Graphics.FromImage(image), brush As New SolidBrush(fore)
                g.Clear(back)
                g.DrawString(text, font, brush, 0, 0)
                image.Save(name, If(GetImageType() = "png", ImageFormat.Png, ImageFormat.Gif))
            End Using
        End Using
    End Sub

    Private Shared Function Rgb(ByVal c As Color) As String
        Return String.Format(Invariant, "{0:0.###} {1:0.###} {2:0.###}", c.R / 255, c.G / 255, c.B / 255)
    End Function

End Class
