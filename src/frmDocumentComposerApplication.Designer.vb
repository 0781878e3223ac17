<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocumentComposerApplication
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtFontencodingsdir = New System.Windows.Forms.TextBox
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lblFooter = New System.Windows.Forms.Label
        Me.txtImagename = New System.Windows.Forms.TextBox
        Me.lblImagename = New System.Windows.Forms.Label
        Me.cboImagetype = New System.Windows.Forms.ComboBox
        Me.lblImagetype = New System.Windows.Forms.Label
        Me.cboDPI = New System.Windows.Forms.ComboBox
        Me.lblPointsize = New System.Windows.Forms.Label
        Me.lblBackground = New System.Windows.Forms.Label
        Me.lblDPI = New System.Windows.Forms.Label
        Me.cboForeground = New System.Windows.Forms.ComboBox
        Me.txtPointsize = New System.Windows.Forms.TextBox
        Me.cboBackground = New System.Windows.Forms.ComboBox
        Me.lblBasefont = New System.Windows.Forms.Label
        Me.lblForeground = New System.Windows.Forms.Label
        Me.cboBasefont = New System.Windows.Forms.ComboBox
        Me.rtxtInput = New System.Windows.Forms.RichTextBox
        Me.cmdGenerate = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtInputStatus = New System.Windows.Forms.TextBox
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkFontconfig = New System.Windows.Forms.CheckBox
        Me.chkFontinfo = New System.Windows.Forms.CheckBox
        Me.chkFontencodingsdir = New System.Windows.Forms.CheckBox
        Me.txtFontinfo = New System.Windows.Forms.TextBox
        Me.txtFontconfig = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblVerbosity = New System.Windows.Forms.Label
        Me.cboVerbosity = New System.Windows.Forms.ComboBox
        Me.chkLogfile = New System.Windows.Forms.CheckBox
        Me.txtLogfile = New System.Windows.Forms.TextBox
        Me.cboOutputtype = New System.Windows.Forms.ComboBox
        Me.lblOutputtype = New System.Windows.Forms.Label
        Me.chkAlttext = New System.Windows.Forms.CheckBox
        Me.chkFontmetrics = New System.Windows.Forms.CheckBox
        Me.txtImagefolder = New System.Windows.Forms.TextBox
        Me.txtOutputfile = New System.Windows.Forms.TextBox
        Me.lblImagefolder = New System.Windows.Forms.Label
        Me.lblOutputfile = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rtxtOutput = New System.Windows.Forms.RichTextBox
        Me.txtOutputStatus = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tipOutputfile = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipImagefolder = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.txtOptionsfile = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.cmdReadOptions = New System.Windows.Forms.Button
        Me.cmdSaveOptions = New System.Windows.Forms.Button
        Me.cmdDisplayOptions = New System.Windows.Forms.Button
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFontencodingsdir
        '
        Me.txtFontencodingsdir.Location = New System.Drawing.Point(146, 225)
        Me.txtFontencodingsdir.Name = "txtFontencodingsdir"
        Me.txtFontencodingsdir.Size = New System.Drawing.Size(146, 20)
        Me.txtFontencodingsdir.TabIndex = 20
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.DimGray
        Me.lblHeading.Location = New System.Drawing.Point(12, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Padding = New System.Windows.Forms.Padding(5)
        Me.lblHeading.Size = New System.Drawing.Size(982, 37)
        Me.lblHeading.TabIndex = 99
        Me.lblHeading.Text = "MathFlow SDK Document Composer Application"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFooter
        '
        Me.lblFooter.AutoSize = True
        Me.lblFooter.Location = New System.Drawing.Point(713, 638)
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Size = New System.Drawing.Size(284, 13)
        Me.lblFooter.TabIndex = 99
        Me.lblFooter.Text = "Copyright © 2009 Northwind Formula, Inc.  All rights reserved."
        '
        'txtImagename
        '
        Me.txtImagename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImagename.Location = New System.Drawing.Point(146, 163)
        Me.txtImagename.Name = "txtImagename"
        Me.txtImagename.Size = New System.Drawing.Size(146, 20)
        Me.txtImagename.TabIndex = 27
        '
        'lblImagename
        '
        Me.lblImagename.AutoSize = True
        Me.lblImagename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImagename.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblImagename.Location = New System.Drawing.Point(13, 164)
        Me.lblImagename.Name = "lblImagename"
        Me.lblImagename.Size = New System.Drawing.Size(135, 16)
        Me.lblImagename.TabIndex = 99
        Me.lblImagename.Text = "Image base name"
        '
        'cboImagetype
        '
        Me.cboImagetype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImagetype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboImagetype.FormattingEnabled = True
        Me.cboImagetype.Items.AddRange(New Object() {"gif", "eps", "png"})
        Me.cboImagetype.Location = New System.Drawing.Point(146, 191)
        Me.cboImagetype.Name = "cboImagetype"
        Me.cboImagetype.Size = New System.Drawing.Size(146, 21)
        Me.cboImagetype.TabIndex = 28
        '
        'lblImagetype
        '
        Me.lblImagetype.AutoSize = True
        Me.lblImagetype.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImagetype.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblImagetype.Location = New System.Drawing.Point(13, 192)
        Me.lblImagetype.Name = "lblImagetype"
        Me.lblImagetype.Size = New System.Drawing.Size(87, 16)
        Me.lblImagetype.TabIndex = 99
        Me.lblImagetype.Text = "Image type"
        '
        'cboDPI
        '
        Me.cboDPI.FormattingEnabled = True
        Me.cboDPI.Items.AddRange(New Object() {"72", "96", "120"})
        Me.cboDPI.Location = New System.Drawing.Point(146, 73)
        Me.cboDPI.Name = "cboDPI"
        Me.cboDPI.Size = New System.Drawing.Size(146, 21)
        Me.cboDPI.TabIndex = 12
        '
        'lblPointsize
        '
        Me.lblPointsize.AutoSize = True
        Me.lblPointsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPointsize.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPointsize.Location = New System.Drawing.Point(13, 105)
        Me.lblPointsize.Name = "lblPointsize"
        Me.lblPointsize.Size = New System.Drawing.Size(77, 16)
        Me.lblPointsize.TabIndex = 99
        Me.lblPointsize.Text = "Point size"
        '
        'lblBackground
        '
        Me.lblBackground.AutoSize = True
        Me.lblBackground.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackground.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblBackground.Location = New System.Drawing.Point(13, 43)
        Me.lblBackground.Name = "lblBackground"
        Me.lblBackground.Size = New System.Drawing.Size(92, 16)
        Me.lblBackground.TabIndex = 99
        Me.lblBackground.Text = "Background"
        '
        'lblDPI
        '
        Me.lblDPI.AutoSize = True
        Me.lblDPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDPI.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblDPI.Location = New System.Drawing.Point(13, 74)
        Me.lblDPI.Name = "lblDPI"
        Me.lblDPI.Size = New System.Drawing.Size(36, 16)
        Me.lblDPI.TabIndex = 99
        Me.lblDPI.Text = "DPI"
        '
        'cboForeground
        '
        Me.cboForeground.FormattingEnabled = True
        Me.cboForeground.Items.AddRange(New Object() {"black", "blue", "green", "purple", "red", "orange", "yellow", "white"})
        Me.cboForeground.Location = New System.Drawing.Point(146, 11)
        Me.cboForeground.Name = "cboForeground"
        Me.cboForeground.Size = New System.Drawing.Size(146, 21)
        Me.cboForeground.TabIndex = 10
        '
        'txtPointsize
        '
        Me.txtPointsize.Location = New System.Drawing.Point(146, 104)
        Me.txtPointsize.Name = "txtPointsize"
        Me.txtPointsize.Size = New System.Drawing.Size(146, 20)
        Me.txtPointsize.TabIndex = 13
        '
        'cboBackground
        '
        Me.cboBackground.FormattingEnabled = True
        Me.cboBackground.Items.AddRange(New Object() {"white", "yellow", "orange", "red", "purple", "green", "blue", "black"})
        Me.cboBackground.Location = New System.Drawing.Point(146, 42)
        Me.cboBackground.Name = "cboBackground"
        Me.cboBackground.Size = New System.Drawing.Size(146, 21)
        Me.cboBackground.TabIndex = 11
        '
        'lblBasefont
        '
        Me.lblBasefont.AutoSize = True
        Me.lblBasefont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasefont.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblBasefont.Location = New System.Drawing.Point(13, 135)
        Me.lblBasefont.Name = "lblBasefont"
        Me.lblBasefont.Size = New System.Drawing.Size(75, 16)
        Me.lblBasefont.TabIndex = 99
        Me.lblBasefont.Text = "Base font"
        '
        'lblForeground
        '
        Me.lblForeground.AutoSize = True
        Me.lblForeground.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForeground.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblForeground.Location = New System.Drawing.Point(13, 12)
        Me.lblForeground.Name = "lblForeground"
        Me.lblForeground.Size = New System.Drawing.Size(89, 16)
        Me.lblForeground.TabIndex = 99
        Me.lblForeground.Text = "Foreground"
        '
        'cboBasefont
        '
        Me.cboBasefont.FormattingEnabled = True
        Me.cboBasefont.Items.AddRange(New Object() {"Times New Roman", "Arial", "Courier New"})
        Me.cboBasefont.Location = New System.Drawing.Point(146, 134)
        Me.cboBasefont.Name = "cboBasefont"
        Me.cboBasefont.Size = New System.Drawing.Size(146, 21)
        Me.cboBasefont.TabIndex = 14
        '
        'rtxtInput
        '
        Me.rtxtInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtxtInput.Location = New System.Drawing.Point(14, 20)
        Me.rtxtInput.Name = "rtxtInput"
        Me.rtxtInput.ReadOnly = True
        Me.rtxtInput.Size = New System.Drawing.Size(289, 273)
        Me.rtxtInput.TabIndex = 1
        Me.rtxtInput.Text = ""
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(85, 515)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(156, 23)
        Me.cmdGenerate.TabIndex = 34
        Me.cmdGenerate.Text = "Generate Output Document"
        Me.cmdGenerate.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtInputStatus)
        Me.Panel1.Controls.Add(Me.cmdOpen)
        Me.Panel1.Controls.Add(Me.rtxtInput)
        Me.Panel1.Location = New System.Drawing.Point(12, 63)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(319, 363)
        Me.Panel1.TabIndex = 0
        '
        'txtInputStatus
        '
        Me.txtInputStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtInputStatus.Location = New System.Drawing.Point(-1, 342)
        Me.txtInputStatus.Name = "txtInputStatus"
        Me.txtInputStatus.ReadOnly = True
        Me.txtInputStatus.Size = New System.Drawing.Size(319, 20)
        Me.txtInputStatus.TabIndex = 99
        Me.txtInputStatus.TabStop = False
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(96, 306)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(130, 23)
        Me.cmdOpen.TabIndex = 2
        Me.cmdOpen.Text = "Load Input Document"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkFontconfig)
        Me.Panel2.Controls.Add(Me.chkFontinfo)
        Me.Panel2.Controls.Add(Me.txtFontencodingsdir)
        Me.Panel2.Controls.Add(Me.chkFontencodingsdir)
        Me.Panel2.Controls.Add(Me.txtFontinfo)
        Me.Panel2.Controls.Add(Me.txtFontconfig)
        Me.Panel2.Controls.Add(Me.cboDPI)
        Me.Panel2.Controls.Add(Me.lblForeground)
        Me.Panel2.Controls.Add(Me.lblPointsize)
        Me.Panel2.Controls.Add(Me.cboBasefont)
        Me.Panel2.Controls.Add(Me.lblBackground)
        Me.Panel2.Controls.Add(Me.lblBasefont)
        Me.Panel2.Controls.Add(Me.lblDPI)
        Me.Panel2.Controls.Add(Me.cboBackground)
        Me.Panel2.Controls.Add(Me.cboForeground)
        Me.Panel2.Controls.Add(Me.txtPointsize)
        Me.Panel2.Location = New System.Drawing.Point(345, 63)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(316, 256)
        Me.Panel2.TabIndex = 9
        '
        'chkFontconfig
        '
        Me.chkFontconfig.AutoSize = True
        Me.chkFontconfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFontconfig.ForeColor = System.Drawing.Color.SteelBlue
        Me.chkFontconfig.Location = New System.Drawing.Point(13, 165)
        Me.chkFontconfig.Name = "chkFontconfig"
        Me.chkFontconfig.Size = New System.Drawing.Size(105, 20)
        Me.chkFontconfig.TabIndex = 15
        Me.chkFontconfig.Text = "Font config"
        Me.chkFontconfig.UseVisualStyleBackColor = True
        '
        'chkFontinfo
        '
        Me.chkFontinfo.AutoSize = True
        Me.chkFontinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFontinfo.ForeColor = System.Drawing.Color.SteelBlue
        Me.chkFontinfo.Location = New System.Drawing.Point(13, 195)
        Me.chkFontinfo.Name = "chkFontinfo"
        Me.chkFontinfo.Size = New System.Drawing.Size(88, 20)
        Me.chkFontinfo.TabIndex = 17
        Me.chkFontinfo.Text = "Font info"
        Me.chkFontinfo.UseVisualStyleBackColor = True
        '
        'chkFontencodingsdir
        '
        Me.chkFontencodingsdir.AutoSize = True
        Me.chkFontencodingsdir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFontencodingsdir.ForeColor = System.Drawing.Color.SteelBlue
        Me.chkFontencodingsdir.Location = New System.Drawing.Point(13, 225)
        Me.chkFontencodingsdir.Name = "chkFontencodingsdir"
        Me.chkFontencodingsdir.Size = New System.Drawing.Size(135, 20)
        Me.chkFontencodingsdir.TabIndex = 19
        Me.chkFontencodingsdir.Text = "Font encodings"
        Me.chkFontencodingsdir.UseVisualStyleBackColor = True
        '
        'txtFontinfo
        '
        Me.txtFontinfo.Location = New System.Drawing.Point(146, 195)
        Me.txtFontinfo.Name = "txtFontinfo"
        Me.txtFontinfo.Size = New System.Drawing.Size(146, 20)
        Me.txtFontinfo.TabIndex = 18
        '
        'txtFontconfig
        '
        Me.txtFontconfig.Location = New System.Drawing.Point(146, 165)
        Me.txtFontconfig.Name = "txtFontconfig"
        Me.txtFontconfig.Size = New System.Drawing.Size(146, 20)
        Me.txtFontconfig.TabIndex = 16
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblVerbosity)
        Me.Panel3.Controls.Add(Me.cboVerbosity)
        Me.Panel3.Controls.Add(Me.chkLogfile)
        Me.Panel3.Controls.Add(Me.txtLogfile)
        Me.Panel3.Controls.Add(Me.cboOutputtype)
        Me.Panel3.Controls.Add(Me.lblOutputtype)
        Me.Panel3.Controls.Add(Me.chkAlttext)
        Me.Panel3.Controls.Add(Me.chkFontmetrics)
        Me.Panel3.Controls.Add(Me.txtImagefolder)
        Me.Panel3.Controls.Add(Me.txtOutputfile)
        Me.Panel3.Controls.Add(Me.lblImagefolder)
        Me.Panel3.Controls.Add(Me.lblOutputfile)
        Me.Panel3.Controls.Add(Me.txtImagename)
        Me.Panel3.Controls.Add(Me.lblImagename)
        Me.Panel3.Controls.Add(Me.lblImagetype)
        Me.Panel3.Controls.Add(Me.cboImagetype)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Panel3.Location = New System.Drawing.Point(345, 345)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(316, 284)
        Me.Panel3.TabIndex = 21
        '
        'lblVerbosity
        '
        Me.lblVerbosity.AutoSize = True
        Me.lblVerbosity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerbosity.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblVerbosity.Location = New System.Drawing.Point(13, 252)
        Me.lblVerbosity.Name = "lblVerbosity"
        Me.lblVerbosity.Size = New System.Drawing.Size(75, 16)
        Me.lblVerbosity.TabIndex = 99
        Me.lblVerbosity.Text = "Verbosity"
        '
        'cboVerbosity
        '
        Me.cboVerbosity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVerbosity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVerbosity.FormattingEnabled = True
        Me.cboVerbosity.Items.AddRange(New Object() {"mute", "normal", "debug"})
        Me.cboVerbosity.Location = New System.Drawing.Point(146, 251)
        Me.cboVerbosity.Name = "cboVerbosity"
        Me.cboVerbosity.Size = New System.Drawing.Size(146, 21)
        Me.cboVerbosity.TabIndex = 31
        '
        'chkLogfile
        '
        Me.chkLogfile.AutoSize = True
        Me.chkLogfile.Location = New System.Drawing.Point(13, 222)
        Me.chkLogfile.Name = "chkLogfile"
        Me.chkLogfile.Size = New System.Drawing.Size(80, 20)
        Me.chkLogfile.TabIndex = 29
        Me.chkLogfile.Text = "Log file"
        Me.chkLogfile.UseVisualStyleBackColor = True
        '
        'txtLogfile
        '
        Me.txtLogfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogfile.Location = New System.Drawing.Point(146, 222)
        Me.txtLogfile.Name = "txtLogfile"
        Me.txtLogfile.Size = New System.Drawing.Size(146, 20)
        Me.txtLogfile.TabIndex = 30
        '
        'cboOutputtype
        '
        Me.cboOutputtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputtype.FormattingEnabled = True
        Me.cboOutputtype.Items.AddRange(New Object() {"MathML tags", "Image tags"})
        Me.cboOutputtype.Location = New System.Drawing.Point(146, 45)
        Me.cboOutputtype.Name = "cboOutputtype"
        Me.cboOutputtype.Size = New System.Drawing.Size(146, 21)
        Me.cboOutputtype.TabIndex = 23
        '
        'lblOutputtype
        '
        Me.lblOutputtype.AutoSize = True
        Me.lblOutputtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputtype.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblOutputtype.Location = New System.Drawing.Point(13, 46)
        Me.lblOutputtype.Name = "lblOutputtype"
        Me.lblOutputtype.Size = New System.Drawing.Size(88, 16)
        Me.lblOutputtype.TabIndex = 99
        Me.lblOutputtype.Text = "Output type"
        '
        'chkAlttext
        '
        Me.chkAlttext.AutoSize = True
        Me.chkAlttext.Location = New System.Drawing.Point(43, 76)
        Me.chkAlttext.Name = "chkAlttext"
        Me.chkAlttext.Size = New System.Drawing.Size(163, 20)
        Me.chkAlttext.TabIndex = 24
        Me.chkAlttext.Text = "Include speech text"
        Me.chkAlttext.UseVisualStyleBackColor = True
        '
        'chkFontmetrics
        '
        Me.chkFontmetrics.AutoSize = True
        Me.chkFontmetrics.Location = New System.Drawing.Point(43, 105)
        Me.chkFontmetrics.Name = "chkFontmetrics"
        Me.chkFontmetrics.Size = New System.Drawing.Size(163, 20)
        Me.chkFontmetrics.TabIndex = 25
        Me.chkFontmetrics.Text = "Include font metrics"
        Me.chkFontmetrics.UseVisualStyleBackColor = True
        '
        'txtImagefolder
        '
        Me.txtImagefolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImagefolder.Location = New System.Drawing.Point(146, 134)
        Me.txtImagefolder.Name = "txtImagefolder"
        Me.txtImagefolder.Size = New System.Drawing.Size(146, 20)
        Me.txtImagefolder.TabIndex = 26
        '
        'txtOutputfile
        '
        Me.txtOutputfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputfile.Location = New System.Drawing.Point(146, 17)
        Me.txtOutputfile.Name = "txtOutputfile"
        Me.txtOutputfile.Size = New System.Drawing.Size(146, 20)
        Me.txtOutputfile.TabIndex = 22
        '
        'lblImagefolder
        '
        Me.lblImagefolder.AutoSize = True
        Me.lblImagefolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImagefolder.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblImagefolder.Location = New System.Drawing.Point(13, 135)
        Me.lblImagefolder.Name = "lblImagefolder"
        Me.lblImagefolder.Size = New System.Drawing.Size(97, 16)
        Me.lblImagefolder.TabIndex = 99
        Me.lblImagefolder.Text = "Image folder"
        '
        'lblOutputfile
        '
        Me.lblOutputfile.AutoSize = True
        Me.lblOutputfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputfile.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblOutputfile.Location = New System.Drawing.Point(13, 18)
        Me.lblOutputfile.Name = "lblOutputfile"
        Me.lblOutputfile.Size = New System.Drawing.Size(79, 16)
        Me.lblOutputfile.TabIndex = 99
        Me.lblOutputfile.Text = "Output file"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.rtxtOutput)
        Me.Panel5.Controls.Add(Me.txtOutputStatus)
        Me.Panel5.Controls.Add(Me.cmdGenerate)
        Me.Panel5.Location = New System.Drawing.Point(675, 63)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(319, 566)
        Me.Panel5.TabIndex = 32
        '
        'rtxtOutput
        '
        Me.rtxtOutput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtxtOutput.Location = New System.Drawing.Point(14, 18)
        Me.rtxtOutput.Name = "rtxtOutput"
        Me.rtxtOutput.ReadOnly = True
        Me.rtxtOutput.Size = New System.Drawing.Size(289, 490)
        Me.rtxtOutput.TabIndex = 33
        Me.rtxtOutput.Text = ""
        '
        'txtOutputStatus
        '
        Me.txtOutputStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOutputStatus.Location = New System.Drawing.Point(-1, 545)
        Me.txtOutputStatus.Name = "txtOutputStatus"
        Me.txtOutputStatus.ReadOnly = True
        Me.txtOutputStatus.Size = New System.Drawing.Size(319, 20)
        Me.txtOutputStatus.TabIndex = 99
        Me.txtOutputStatus.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox1.Location = New System.Drawing.Point(28, 57)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        Me.TextBox1.TabIndex = 99
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "  Input Document"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox2.Location = New System.Drawing.Point(361, 57)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(140, 17)
        Me.TextBox2.TabIndex = 99
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "  Image Parameters"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox3.Location = New System.Drawing.Point(363, 339)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(140, 20)
        Me.TextBox3.TabIndex = 99
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "  Output Parameters"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox5.Location = New System.Drawing.Point(691, 56)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(130, 20)
        Me.TextBox5.TabIndex = 99
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "  Output Document"
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Location = New System.Drawing.Point(27, 55)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(122, 20)
        Me.TextBox6.TabIndex = 99
        Me.TextBox6.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Location = New System.Drawing.Point(360, 55)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(142, 20)
        Me.TextBox7.TabIndex = 99
        Me.TextBox7.TabStop = False
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Location = New System.Drawing.Point(690, 54)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(132, 20)
        Me.TextBox8.TabIndex = 99
        Me.TextBox8.TabStop = False
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Location = New System.Drawing.Point(362, 337)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(142, 20)
        Me.TextBox9.TabIndex = 99
        Me.TextBox9.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tipOutputfile
        '
        Me.tipOutputfile.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipOutputfile.ToolTipTitle = "Output file"
        '
        'tipImagefolder
        '
        Me.tipImagefolder.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipImagefolder.ToolTipTitle = "Image folder"
        '
        'txtOptionsfile
        '
        Me.txtOptionsfile.Location = New System.Drawing.Point(13, 17)
        Me.txtOptionsfile.Name = "txtOptionsfile"
        Me.txtOptionsfile.Size = New System.Drawing.Size(287, 20)
        Me.txtOptionsfile.TabIndex = 6
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox16.Location = New System.Drawing.Point(32, 529)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(96, 21)
        Me.TextBox16.TabIndex = 99
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "  Options File"
        '
        'cmdReadOptions
        '
        Me.cmdReadOptions.Location = New System.Drawing.Point(13, 53)
        Me.cmdReadOptions.Name = "cmdReadOptions"
        Me.cmdReadOptions.Size = New System.Drawing.Size(87, 23)
        Me.cmdReadOptions.TabIndex = 7
        Me.cmdReadOptions.Text = "Read Options"
        Me.cmdReadOptions.UseVisualStyleBackColor = True
        '
        'cmdSaveOptions
        '
        Me.cmdSaveOptions.Location = New System.Drawing.Point(213, 56)
        Me.cmdSaveOptions.Name = "cmdSaveOptions"
        Me.cmdSaveOptions.Size = New System.Drawing.Size(87, 23)
        Me.cmdSaveOptions.TabIndex = 8
        Me.cmdSaveOptions.Text = "Save Options"
        Me.cmdSaveOptions.UseVisualStyleBackColor = True
        '
        'cmdDisplayOptions
        '
        Me.cmdDisplayOptions.Location = New System.Drawing.Point(113, 53)
        Me.cmdDisplayOptions.Name = "cmdDisplayOptions"
        Me.cmdDisplayOptions.Size = New System.Drawing.Size(87, 23)
        Me.cmdDisplayOptions.TabIndex = 8
        Me.cmdDisplayOptions.Text = "Display Options"
        Me.cmdDisplayOptions.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox10.Location = New System.Drawing.Point(33, 445)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(96, 20)
        Me.TextBox10.TabIndex = 99
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "  License File"
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(16, 20)
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Size = New System.Drawing.Size(287, 20)
        Me.txtLicense.TabIndex = 4
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.txtOptionsfile)
        Me.Panel7.Controls.Add(Me.cmdReadOptions)
        Me.Panel7.Controls.Add(Me.cmdDisplayOptions)
        Me.Panel7.Controls.Add(Me.cmdSaveOptions)
        Me.Panel7.Location = New System.Drawing.Point(15, 535)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(316, 94)
        Me.Panel7.TabIndex = 5
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtLicense)
        Me.Panel6.Location = New System.Drawing.Point(12, 451)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(319, 60)
        Me.Panel6.TabIndex = 3
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Location = New System.Drawing.Point(32, 443)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(98, 20)
        Me.TextBox14.TabIndex = 99
        Me.TextBox14.TabStop = False
        '
        'TextBox34
        '
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox34.Location = New System.Drawing.Point(31, 526)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(98, 20)
        Me.TextBox34.TabIndex = 99
        Me.TextBox34.TabStop = False
        '
        'frmDocumentComposerApplication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1006, 658)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblFooter)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Name = "frmDocumentComposerApplication"
        Me.Text = "MathFlow SDKDocument Composer Application"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtxtInput As System.Windows.Forms.RichTextBox
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents lblFooter As System.Windows.Forms.Label
    Friend WithEvents lblImagetype As System.Windows.Forms.Label
    Friend WithEvents cboImagetype As System.Windows.Forms.ComboBox
    Friend WithEvents lblImagename As System.Windows.Forms.Label
    Friend WithEvents txtImagename As System.Windows.Forms.TextBox
    Friend WithEvents lblBackground As System.Windows.Forms.Label
    Friend WithEvents cboForeground As System.Windows.Forms.ComboBox
    Friend WithEvents cboBackground As System.Windows.Forms.ComboBox
    Friend WithEvents lblForeground As System.Windows.Forms.Label
    Friend WithEvents cboBasefont As System.Windows.Forms.ComboBox
    Friend WithEvents lblBasefont As System.Windows.Forms.Label
    Friend WithEvents txtPointsize As System.Windows.Forms.TextBox
    Friend WithEvents lblDPI As System.Windows.Forms.Label
    Friend WithEvents lblPointsize As System.Windows.Forms.Label
    Friend WithEvents cboDPI As System.Windows.Forms.ComboBox
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputStatus As System.Windows.Forms.TextBox
    Friend WithEvents rtxtOutput As System.Windows.Forms.RichTextBox
    Friend WithEvents lblImagefolder As System.Windows.Forms.Label
    Friend WithEvents lblOutputfile As System.Windows.Forms.Label
    Friend WithEvents txtOutputfile As System.Windows.Forms.TextBox
    Friend WithEvents txtImagefolder As System.Windows.Forms.TextBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkFontmetrics As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlttext As System.Windows.Forms.CheckBox
    Friend WithEvents cboOutputtype As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputtype As System.Windows.Forms.Label
    Friend WithEvents tipOutputfile As System.Windows.Forms.ToolTip
    Friend WithEvents tipImagefolder As System.Windows.Forms.ToolTip
    Friend WithEvents txtInputStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtLogfile As System.Windows.Forms.TextBox
    Friend WithEvents txtFontinfo As System.Windows.Forms.TextBox
    Friend WithEvents txtFontconfig As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents chkLogfile As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontconfig As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontinfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontencodingsdir As System.Windows.Forms.CheckBox
    Friend WithEvents txtFontencodingsdir As System.Windows.Forms.TextBox
    Friend WithEvents lblVerbosity As System.Windows.Forms.Label
    Friend WithEvents cboVerbosity As System.Windows.Forms.ComboBox
    Friend WithEvents txtOptionsfile As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents cmdReadOptions As System.Windows.Forms.Button
    Friend WithEvents cmdSaveOptions As System.Windows.Forms.Button
    Friend WithEvents cmdDisplayOptions As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox

End Class
