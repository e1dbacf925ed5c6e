<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblBrowse = New System.Windows.Forms.Label
        Me.txtSrcPath = New System.Windows.Forms.TextBox
        Me.boxInfo = New System.Windows.Forms.GroupBox
        Me.lblDescChar = New System.Windows.Forms.Label
        Me.lblWebChar = New System.Windows.Forms.Label
        Me.lblLangChar = New System.Windows.Forms.Label
        Me.lblGenreChar = New System.Windows.Forms.Label
        Me.lblTitleChar = New System.Windows.Forms.Label
        Me.lblVerChar = New System.Windows.Forms.Label
        Me.lblAuthChar = New System.Windows.Forms.Label
        Me.txtInfoDateDay = New System.Windows.Forms.TextBox
        Me.txtInfoDateMonth = New System.Windows.Forms.TextBox
        Me.txtInfoDesc = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtInfoWeb = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtInfoDateYear = New System.Windows.Forms.TextBox
        Me.txtInfoLang = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInfoGenre = New System.Windows.Forms.TextBox
        Me.txtInfoTitle = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInfoVer = New System.Windows.Forms.TextBox
        Me.txtInfoAuth = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkUTF8 = New System.Windows.Forms.CheckBox
        Me.btnSrcFld = New System.Windows.Forms.Button
        Me.btnSrcFile = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnModFile = New System.Windows.Forms.Button
        Me.btnModFld = New System.Windows.Forms.Button
        Me.txtModPath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCreate = New System.Windows.Forms.Button
        Me.btnPatchFile = New System.Windows.Forms.Button
        Me.txtOutPath = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbFormat = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.boxInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBrowse
        '
        Me.lblBrowse.AutoSize = True
        Me.lblBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblBrowse.Location = New System.Drawing.Point(9, 9)
        Me.lblBrowse.Name = "lblBrowse"
        Me.lblBrowse.Size = New System.Drawing.Size(201, 13)
        Me.lblBrowse.TabIndex = 0
        Me.lblBrowse.Text = "Select a source (unmodified) file or folder:"
        '
        'txtSrcPath
        '
        Me.txtSrcPath.AllowDrop = True
        Me.txtSrcPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSrcPath.Location = New System.Drawing.Point(12, 26)
        Me.txtSrcPath.Name = "txtSrcPath"
        Me.txtSrcPath.Size = New System.Drawing.Size(384, 20)
        Me.txtSrcPath.TabIndex = 1
        Me.txtSrcPath.WordWrap = False
        '
        'boxInfo
        '
        Me.boxInfo.Controls.Add(Me.lblDescChar)
        Me.boxInfo.Controls.Add(Me.lblWebChar)
        Me.boxInfo.Controls.Add(Me.lblLangChar)
        Me.boxInfo.Controls.Add(Me.lblGenreChar)
        Me.boxInfo.Controls.Add(Me.lblTitleChar)
        Me.boxInfo.Controls.Add(Me.lblVerChar)
        Me.boxInfo.Controls.Add(Me.lblAuthChar)
        Me.boxInfo.Controls.Add(Me.txtInfoDateDay)
        Me.boxInfo.Controls.Add(Me.txtInfoDateMonth)
        Me.boxInfo.Controls.Add(Me.txtInfoDesc)
        Me.boxInfo.Controls.Add(Me.Label10)
        Me.boxInfo.Controls.Add(Me.txtInfoWeb)
        Me.boxInfo.Controls.Add(Me.Label9)
        Me.boxInfo.Controls.Add(Me.Label7)
        Me.boxInfo.Controls.Add(Me.txtInfoDateYear)
        Me.boxInfo.Controls.Add(Me.txtInfoLang)
        Me.boxInfo.Controls.Add(Me.Label8)
        Me.boxInfo.Controls.Add(Me.Label5)
        Me.boxInfo.Controls.Add(Me.txtInfoGenre)
        Me.boxInfo.Controls.Add(Me.txtInfoTitle)
        Me.boxInfo.Controls.Add(Me.Label6)
        Me.boxInfo.Controls.Add(Me.Label4)
        Me.boxInfo.Controls.Add(Me.txtInfoVer)
        Me.boxInfo.Controls.Add(Me.txtInfoAuth)
        Me.boxInfo.Controls.Add(Me.Label3)
        Me.boxInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.boxInfo.Location = New System.Drawing.Point(405, 9)
        Me.boxInfo.Name = "boxInfo"
        Me.boxInfo.Size = New System.Drawing.Size(381, 295)
        Me.boxInfo.TabIndex = 10
        Me.boxInfo.TabStop = False
        Me.boxInfo.Text = "Patch Information"
        '
        'lblDescChar
        '
        Me.lblDescChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescChar.Location = New System.Drawing.Point(283, 198)
        Me.lblDescChar.Name = "lblDescChar"
        Me.lblDescChar.Size = New System.Drawing.Size(86, 15)
        Me.lblDescChar.TabIndex = 17
        Me.lblDescChar.Text = "(1074b left)"
        Me.lblDescChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWebChar
        '
        Me.lblWebChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWebChar.Location = New System.Drawing.Point(283, 154)
        Me.lblWebChar.Name = "lblWebChar"
        Me.lblWebChar.Size = New System.Drawing.Size(86, 15)
        Me.lblWebChar.TabIndex = 16
        Me.lblWebChar.Text = "(512b left)"
        Me.lblWebChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLangChar
        '
        Me.lblLangChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLangChar.Location = New System.Drawing.Point(100, 107)
        Me.lblLangChar.Name = "lblLangChar"
        Me.lblLangChar.Size = New System.Drawing.Size(86, 15)
        Me.lblLangChar.TabIndex = 15
        Me.lblLangChar.Text = "(48b left)"
        Me.lblLangChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGenreChar
        '
        Me.lblGenreChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGenreChar.Location = New System.Drawing.Point(283, 61)
        Me.lblGenreChar.Name = "lblGenreChar"
        Me.lblGenreChar.Size = New System.Drawing.Size(86, 15)
        Me.lblGenreChar.TabIndex = 14
        Me.lblGenreChar.Text = "(48b left)"
        Me.lblGenreChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTitleChar
        '
        Me.lblTitleChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitleChar.Location = New System.Drawing.Point(100, 61)
        Me.lblTitleChar.Name = "lblTitleChar"
        Me.lblTitleChar.Size = New System.Drawing.Size(86, 15)
        Me.lblTitleChar.TabIndex = 13
        Me.lblTitleChar.Text = "(256b left)"
        Me.lblTitleChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVerChar
        '
        Me.lblVerChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVerChar.Location = New System.Drawing.Point(283, 19)
        Me.lblVerChar.Name = "lblVerChar"
        Me.lblVerChar.Size = New System.Drawing.Size(86, 15)
        Me.lblVerChar.TabIndex = 12
        Me.lblVerChar.Text = "(11b left)"
        Me.lblVerChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAuthChar
        '
        Me.lblAuthChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAuthChar.Location = New System.Drawing.Point(100, 20)
        Me.lblAuthChar.Name = "lblAuthChar"
        Me.lblAuthChar.Size = New System.Drawing.Size(86, 15)
        Me.lblAuthChar.TabIndex = 11
        Me.lblAuthChar.Text = "(84b left)"
        Me.lblAuthChar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInfoDateDay
        '
        Me.txtInfoDateDay.Location = New System.Drawing.Point(327, 125)
        Me.txtInfoDateDay.MaxLength = 2
        Me.txtInfoDateDay.Name = "txtInfoDateDay"
        Me.txtInfoDateDay.Size = New System.Drawing.Size(42, 20)
        Me.txtInfoDateDay.TabIndex = 8
        '
        'txtInfoDateMonth
        '
        Me.txtInfoDateMonth.Location = New System.Drawing.Point(279, 125)
        Me.txtInfoDateMonth.MaxLength = 2
        Me.txtInfoDateMonth.Name = "txtInfoDateMonth"
        Me.txtInfoDateMonth.Size = New System.Drawing.Size(42, 20)
        Me.txtInfoDateMonth.TabIndex = 7
        '
        'txtInfoDesc
        '
        Me.txtInfoDesc.Location = New System.Drawing.Point(12, 216)
        Me.txtInfoDesc.MaxLength = 1074
        Me.txtInfoDesc.Multiline = True
        Me.txtInfoDesc.Name = "txtInfoDesc"
        Me.txtInfoDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfoDesc.Size = New System.Drawing.Size(357, 70)
        Me.txtInfoDesc.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Description:"
        '
        'txtInfoWeb
        '
        Me.txtInfoWeb.Location = New System.Drawing.Point(12, 171)
        Me.txtInfoWeb.MaxLength = 512
        Me.txtInfoWeb.Name = "txtInfoWeb"
        Me.txtInfoWeb.Size = New System.Drawing.Size(357, 20)
        Me.txtInfoWeb.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Website:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(192, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Release Date (Year; Month; Day):"
        '
        'txtInfoDateYear
        '
        Me.txtInfoDateYear.Location = New System.Drawing.Point(195, 125)
        Me.txtInfoDateYear.MaxLength = 4
        Me.txtInfoDateYear.Name = "txtInfoDateYear"
        Me.txtInfoDateYear.Size = New System.Drawing.Size(78, 20)
        Me.txtInfoDateYear.TabIndex = 6
        '
        'txtInfoLang
        '
        Me.txtInfoLang.Location = New System.Drawing.Point(12, 125)
        Me.txtInfoLang.MaxLength = 48
        Me.txtInfoLang.Name = "txtInfoLang"
        Me.txtInfoLang.Size = New System.Drawing.Size(174, 20)
        Me.txtInfoLang.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Language:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(192, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Genre:"
        '
        'txtInfoGenre
        '
        Me.txtInfoGenre.Location = New System.Drawing.Point(195, 78)
        Me.txtInfoGenre.MaxLength = 48
        Me.txtInfoGenre.Name = "txtInfoGenre"
        Me.txtInfoGenre.Size = New System.Drawing.Size(174, 20)
        Me.txtInfoGenre.TabIndex = 4
        '
        'txtInfoTitle
        '
        Me.txtInfoTitle.Location = New System.Drawing.Point(12, 79)
        Me.txtInfoTitle.MaxLength = 256
        Me.txtInfoTitle.Name = "txtInfoTitle"
        Me.txtInfoTitle.Size = New System.Drawing.Size(174, 20)
        Me.txtInfoTitle.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Title:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(192, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Version:"
        '
        'txtInfoVer
        '
        Me.txtInfoVer.Location = New System.Drawing.Point(195, 35)
        Me.txtInfoVer.MaxLength = 11
        Me.txtInfoVer.Name = "txtInfoVer"
        Me.txtInfoVer.Size = New System.Drawing.Size(174, 20)
        Me.txtInfoVer.TabIndex = 2
        '
        'txtInfoAuth
        '
        Me.txtInfoAuth.Location = New System.Drawing.Point(12, 36)
        Me.txtInfoAuth.MaxLength = 84
        Me.txtInfoAuth.Name = "txtInfoAuth"
        Me.txtInfoAuth.Size = New System.Drawing.Size(174, 20)
        Me.txtInfoAuth.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Author:"
        '
        'chkUTF8
        '
        Me.chkUTF8.AutoSize = True
        Me.chkUTF8.Checked = True
        Me.chkUTF8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUTF8.Location = New System.Drawing.Point(12, 253)
        Me.chkUTF8.Name = "chkUTF8"
        Me.chkUTF8.Size = New System.Drawing.Size(214, 17)
        Me.chkUTF8.TabIndex = 12
        Me.chkUTF8.Text = "Store Patch Information in UTF-8 strings"
        Me.chkUTF8.UseVisualStyleBackColor = True
        '
        'btnSrcFld
        '
        Me.btnSrcFld.Location = New System.Drawing.Point(225, 52)
        Me.btnSrcFld.Name = "btnSrcFld"
        Me.btnSrcFld.Size = New System.Drawing.Size(82, 23)
        Me.btnSrcFld.TabIndex = 2
        Me.btnSrcFld.Text = "Browse F&older"
        Me.btnSrcFld.UseVisualStyleBackColor = True
        '
        'btnSrcFile
        '
        Me.btnSrcFile.Location = New System.Drawing.Point(314, 52)
        Me.btnSrcFile.Name = "btnSrcFile"
        Me.btnSrcFile.Size = New System.Drawing.Size(82, 23)
        Me.btnSrcFile.TabIndex = 3
        Me.btnSrcFile.Text = "Browse &File"
        Me.btnSrcFile.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(12, 281)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(82, 23)
        Me.btnHelp.TabIndex = 12
        Me.btnHelp.Text = "&About"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(314, 281)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(82, 23)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnModFile
        '
        Me.btnModFile.Location = New System.Drawing.Point(314, 117)
        Me.btnModFile.Name = "btnModFile"
        Me.btnModFile.Size = New System.Drawing.Size(82, 23)
        Me.btnModFile.TabIndex = 6
        Me.btnModFile.Text = "Browse &File"
        Me.btnModFile.UseVisualStyleBackColor = True
        '
        'btnModFld
        '
        Me.btnModFld.Location = New System.Drawing.Point(225, 117)
        Me.btnModFld.Name = "btnModFld"
        Me.btnModFld.Size = New System.Drawing.Size(82, 23)
        Me.btnModFld.TabIndex = 5
        Me.btnModFld.Text = "Browse F&older"
        Me.btnModFld.UseVisualStyleBackColor = True
        '
        'txtModPath
        '
        Me.txtModPath.AllowDrop = True
        Me.txtModPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtModPath.Location = New System.Drawing.Point(12, 91)
        Me.txtModPath.Name = "txtModPath"
        Me.txtModPath.Size = New System.Drawing.Size(384, 20)
        Me.txtModPath.TabIndex = 4
        Me.txtModPath.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(9, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select a modified file or folder:"
        '
        'btnCreate
        '
        Me.btnCreate.Location = New System.Drawing.Point(225, 281)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(82, 23)
        Me.btnCreate.TabIndex = 11
        Me.btnCreate.Text = "&Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'btnPatchFile
        '
        Me.btnPatchFile.Location = New System.Drawing.Point(314, 183)
        Me.btnPatchFile.Name = "btnPatchFile"
        Me.btnPatchFile.Size = New System.Drawing.Size(82, 23)
        Me.btnPatchFile.TabIndex = 8
        Me.btnPatchFile.Text = "Browse &File"
        Me.btnPatchFile.UseVisualStyleBackColor = True
        '
        'txtOutPath
        '
        Me.txtOutPath.AllowDrop = True
        Me.txtOutPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtOutPath.Location = New System.Drawing.Point(12, 157)
        Me.txtOutPath.Name = "txtOutPath"
        Me.txtOutPath.Size = New System.Drawing.Size(384, 20)
        Me.txtOutPath.TabIndex = 7
        Me.txtOutPath.WordWrap = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(9, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Enter a destination patch file to create:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(9, 207)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(190, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Select a file type for format conversion:"
        '
        'cmbFormat
        '
        Me.cmbFormat.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Items.AddRange(New Object() {"raw  - Raw Binary File", "nes  - Nintendo Entertainment System/Famicom", "snes - Super Nintendo/Super Famicom", "n64  - Nintendo 64", "gb   - Game Boy/Game Boy Color/Game Boy Advance", "sms  - Sega Master System/Game Gear", "mega - Sega Genesis/Sega Megadrive", "pce  - NEC TurboGrafx-16/NEC PC-Engine", "lynx - Atari Lynx"})
        Me.cmbFormat.Location = New System.Drawing.Point(12, 223)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(384, 19)
        Me.cmbFormat.TabIndex = 9
        Me.cmbFormat.Text = "raw  - Raw Binary File"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label12.Location = New System.Drawing.Point(246, 254)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "(Help Note: What is UTF-8?)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 316)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkUTF8)
        Me.Controls.Add(Me.cmbFormat)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnPatchFile)
        Me.Controls.Add(Me.txtOutPath)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnModFile)
        Me.Controls.Add(Me.btnModFld)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.txtModPath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnSrcFile)
        Me.Controls.Add(Me.btnSrcFld)
        Me.Controls.Add(Me.boxInfo)
        Me.Controls.Add(Me.txtSrcPath)
        Me.Controls.Add(Me.lblBrowse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NINJA Patch Creator"
        Me.boxInfo.ResumeLayout(False)
        Me.boxInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBrowse As System.Windows.Forms.Label
    Friend WithEvents boxInfo As System.Windows.Forms.GroupBox
    Public WithEvents txtSrcPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSrcFld As System.Windows.Forms.Button
    Friend WithEvents btnSrcFile As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnModFile As System.Windows.Forms.Button
    Friend WithEvents btnModFld As System.Windows.Forms.Button
    Public WithEvents txtModPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnPatchFile As System.Windows.Forms.Button
    Public WithEvents txtOutPath As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInfoDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtInfoWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtInfoDateYear As System.Windows.Forms.TextBox
    Friend WithEvents txtInfoLang As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInfoGenre As System.Windows.Forms.TextBox
    Friend WithEvents txtInfoTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInfoVer As System.Windows.Forms.TextBox
    Friend WithEvents txtInfoAuth As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents txtInfoDateDay As System.Windows.Forms.TextBox
    Friend WithEvents txtInfoDateMonth As System.Windows.Forms.TextBox
    Friend WithEvents chkUTF8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTitleChar As System.Windows.Forms.Label
    Friend WithEvents lblVerChar As System.Windows.Forms.Label
    Friend WithEvents lblAuthChar As System.Windows.Forms.Label
    Friend WithEvents lblDescChar As System.Windows.Forms.Label
    Friend WithEvents lblWebChar As System.Windows.Forms.Label
    Friend WithEvents lblLangChar As System.Windows.Forms.Label
    Friend WithEvents lblGenreChar As System.Windows.Forms.Label

End Class
