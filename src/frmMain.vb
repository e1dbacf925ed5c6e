' Builds a patch-creation front end that gathers a source path, a modified path, an output patch
' path, a format code and optional patch information, then runs the bundled php.exe on ninja2.php
' to do the work. Form load sets NinjaFolder, which btnCreate_Click uses to find php.exe, the
' script and the info.txt file. When any info field is filled in, that text is written to
' php\info.txt, which is passed to the script only if the file exists and is deleted again after
' the run. The script's console output is kept in ConsoleOut before Messages is shown. The
' TextChanged handlers keep a bytes-left counter beside each info field, measured in the encoding
' chosen by chkUTF8.
Imports System.Text

Public Class frmMain

    '''Functions
    Public Function DirExists(ByVal DirName As String) As _
    Boolean
        ' GetAttr raises an error for a missing or unreadable path, and the jump to L0 ends the
        ' function without a Return, so it yields the Boolean default False. A path whose
        ' attributes are Directory plus Hidden still passes the mask test, while a plain file
        ' gives 0 and so False.
        On Error GoTo L0

        Return (GetAttr(DirName) And FileAttribute.Directory) = _
    FileAttribute.Directory
L0:
    End Function

    Public Sub WaitForExit()
    End Sub

    Private Function SafeArg(ByVal Value As String) As String
        ' Every argument is wrapped in double quotes on the php command line, so a quote inside a
        ' value would end that argument early; all quotes are removed. A backslash just before the
        ' closing quote would escape it, so trailing backslashes are doubled.
        Value = Replace(Value, """", "")
        ' Worked example: C:\dir\ has one trailing backslash, so one more is appended, giving
        ' C:\dir\\ inside the quotes. A value with no trailing backslash gets an empty suffix.
        Return Value & New String("\"c, Value.Length - Value.TrimEnd("\"c).Length)
    End Function

    '''Form Events
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' NinjaFolder is the folder holding the executable, and every php path in btnCreate_Click
        ' is built from it.
        NinjaFolder = Application.StartupPath
        ' A leftover info.txt would make btnCreate_Click pass old patch information to the script
        ' even when every info field is empty, so any such file is removed at startup.
        If System.IO.File.Exists(NinjaFolder & "\php\info.txt") Then
            Kill(NinjaFolder & "\php\info.txt")
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmAbout.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSrcFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSrcFld.Click
        Dim myfolder As New FolderBrowserDialog
        myfolder.Description = "Select the folder containing the unmodified source files."
        myfolder.ShowNewFolderButton = False
        myfolder.Tag = "Test"
        ' Only OK changes the path box, so cancelling keeps whatever was typed or dropped before.
        If myfolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSrcPath.Text = myfolder.SelectedPath
        End If
    End Sub

    Private Sub btnSrcFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSrcFile.Click
        Dim d As New OpenFileDialog
        d.DefaultExt = "exe"
        d.Filter = "Most Common File Types|*.exe;*.dll;*.nes;*.fam;*.fds;*.smc;*.swc;*.fig;*.sfc;*.mgd;*.ufo;*.gd3;*.gd7;*.dx2;*.gb;*.gbc;*.gba;*.v64;*.z64;*.sms;*.gg;*.smd;*.bin;*.pce;*.ws;*.wsc;*.ngp;*.lnx;*.125;*.144;*.fdi;*.hdi;*.hdm;*.dcp;*.dd6;*.dd9;*.ddb;*.hdb;*.dcu;*.dim;*.disk;*.d77;*.d88;*.dup;*.dbs;*.vfd;*.fil;*.h01;*.hd4;*.hd5;*.hd9;*.hdf;*.2d;*.2dd;*.2hd;*.nfd;*.xdf;*.tfd;*.vfl;*.vfz;*.fdd;*.fim;*.fix|Executable Files (*.exe;*.dll)|*.exe;*.dll|Nintendo (*.nes;*.fam;*.fds)|*.nes;*.fam;*.fds|Super Nintendo (*.smc;*.swc;*.fig;*.sfc;*.mgd;*.ufo;*.gd3;*.gd7;*.dx2)|*.smc;*.swc;*.fig;*.sfc;*.mgd;*.ufo;*.gd3;*.gd7;*.dx2|Nintendo Game Boy (*.gb;*.gbc;*.gba)|*.gb;*.gbc;*.gba|Nintendo 64 (*.v64;*.z64)|*.v64;*.z64|Sega Master System (*.sms)|*.sms|Sega Game Gear (*.gg)|*.gg|Sega Megadrive ROMs (*.smd;*.bin)|*.smd;*.bin|NEC PC-Engine (*.pce)|*.pce|Bandai Wonderswan (*.ws;*.wsc)|*.ws;*.wsc|SNK Neo Geo Pocket (*.ngp)|*.ngp|Atari Lynx (*.lnx)|*.lnx|Disk Image Files (*.125;*.144;*.fdi;*.hdi;*.hdm;*.dcp;*.dd6;*.dd9;*.ddb;*.hdb;*.dcu;*.dim;*.disk;*.d77;*.d88;*.dup;*.dbs;*.vfd;*.fil;*.h01;*.hd4;*.hd5;*.hd9;*.hdf;*.2d;*.2dd;*.2hd;*.nfd;*.xdf;*.tfd;*.vfl;*.vfz;*.fdd;*.fim;*.fix)|*.125;*.144;*.fdi;*.hdi;*.hdm;*.dcp;*.dd6;*.dd9;*.ddb;*.hdb;*.dcu;*.dim;*.disk;*.d77;*.d88;*.dup;*.dbs;*.vfd;*.fil;*.h01;*.hd4;*.hd5;*.hd9;*.hdf;*.2d;*.2dd;*.2hd;*.nfd;*.xdf;*.tfd;*.vfl;*.vfz;*.fdd;*.fim;*.fix|All files (*.*)|*.*"
        ' The dialog result is not checked. On cancel FileNames is empty, so the length test skips
        ' the loop and the path box is left unchanged.
        d.ShowDialog()
        If d.FileNames.Length > 0 Then
            ' With the default single selection this loop runs at most once. If more names were
            ' present, the last one would remain in the box.
            For Each file As String In d.FileNames
                txtSrcPath.Text = file
            Next
        End If

    End Sub

    Private Sub btnPatchFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatchFile.Click
        Dim d As New SaveFileDialog
        d.Filter = "NINJA 2.0 Patch (*.rup)|*.rup|All Files (*.*)|*.*"
        ' Cancelling leaves FileNames empty, so txtOutPath is only set when a name was chosen.
        d.ShowDialog()
        If d.FileNames.Length > 0 Then
            For Each file As String In d.FileNames
                txtOutPath.Text = file
            Next
        End If
    End Sub

    Private Sub btnModFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModFld.Click
        Dim myfolder As New FolderBrowserDialog
        myfolder.Description = "Select a folder containing the modified files you want to make a patch against. For best performance, it should include only the modified files."
        myfolder.ShowNewFolderButton = False
        myfolder.Tag = "Test"
        If myfolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtModPath.Text = myfolder.SelectedPath
        End If
    End Sub

    Private Sub btnModFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModFile.Click
        Dim d As New OpenFileDialog
        d.DefaultExt = "exe"
        d.Filter = "Most Common File Types|*.exe;*.dll;*.nes;*.fam;*.fds;*.smc;*.swc;*.fig;*.sfc;*.mgd;*.ufo;*.gd3;*.gd7;*.dx2;*.gb;*.gbc;*.gba;*.v64;*.z64;*.sms;*.gg;*.smd;*.bin;*.pce;*.ws;*.wsc;*.ngp;*.lnx;*.125;*.144;*.fdi;*.hdi;*.hdm;*.dcp;*.dd6;*.dd9;*.ddb;*.hdb;*.dcu;*.dim;*.disk;*.d77;*.d88;*.dup;*.dbs;*.vfd;*.fil;*.h01;*.hd4;*.hd5;*.hd9;*.hdf;*.2d;*.2dd;*.2hd;*.nfd;*.xdf;*.tfd;*.vfl;*.vfz;*.fdd;*.fim;*.fix|Executable Files (*.exe;*.dll)|*.exe;*.dll|Nintendo (*.nes;*.fam;*.fds)|*.nes;*.fam;*.fds|Super Nintendo (*.smc;*.swc;*.fig;*.sfc;*.mgd;*.ufo;*.gd3;*.gd7;*.dx2)|*.smc;*.swc;*.fig;*.sfc;*.mgd;*.ufo;*.gd3;*.gd7;*.dx2|Nintendo Game Boy (*.gb;*.gbc;*.gba)|*.gb;*.gbc;*.gba|Nintendo 64 (*.v64;*.z64)|*.v64;*.z64|Sega Master System (*.sms)|*.sms|Sega Game Gear (*.gg)|*.gg|Sega Megadrive ROMs (*.smd;*.bin)|*.smd;*.bin|NEC PC-Engine (*.pce)|*.pce|Bandai Wonderswan (*.ws;*.wsc)|*.ws;*.wsc|SNK Neo Geo Pocket (*.ngp)|*.ngp|Atari Lynx (*.lnx)|*.lnx|Disk Image Files (*.125;*.144;*.fdi;*.hdi;*.hdm;*.dcp;*.dd6;*.dd9;*.ddb;*.hdb;*.dcu;*.dim;*.disk;*.d77;*.d88;*.dup;*.dbs;*.vfd;*.fil;*.h01;*.hd4;*.hd5;*.hd9;*.hdf;*.2d;*.2dd;*.2hd;*.nfd;*.xdf;*.tfd;*.vfl;*.vfz;*.fdd;*.fim;*.fix)|*.125;*.144;*.fdi;*.hdi;*.hdm;*.dcp;*.dd6;*.dd9;*.ddb;*.hdb;*.dcu;*.dim;*.disk;*.d77;*.d88;*.dup;*.dbs;*.vfd;*.fil;*.h01;*.hd4;*.hd5;*.hd9;*.hdf;*.2d;*.2dd;*.2hd;*.nfd;*.xdf;*.tfd;*.vfl;*.vfz;*.fdd;*.fim;*.fix|All files (*.*)|*.*"
        d.ShowDialog()
        If d.FileNames.Length > 0 Then
            For Each file As String In d.FileNames
                txtModPath.Text = file
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order, writes the optional info file, runs the php script
    ''' synchronously with hidden output capture, then cleans up and shows the messages form. An
    ''' early Exit Sub in any check skips the php run, so nothing is written or deleted.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Dim formatCode As String
        Dim result As MsgBoxResult
        formatCode = cmbFormat.Text
        ' Keeps the first four characters of the format entry, which hold the code padded to four.
        ' For example, "raw  - Raw Binary File" gives "raw " and then "raw" after Trim, and "snes
        ' - ..." gives "snes". A shorter typed code, such as "gb", is padded first.
        formatCode = formatCode.PadRight(4).Substring(0, 4)
        formatCode = formatCode.Trim
        If txtSrcPath.Text.Length > 0 And txtModPath.Text.Length > 0 And txtOutPath.Text.Length > 0 Then
            ' The run is refused unless both paths are files or both are folders. Trace a source
            ' file against a modified folder: the modified path is not a file, so the first group
            ' is true, and the source path is not a folder, so the second group is also true. A
            ' missing path fails both DirExists and File.Exists, so it is refused too.
            If (Not System.IO.File.Exists(txtSrcPath.Text) Or Not System.IO.File.Exists(txtModPath.Text)) And (Not DirExists(txtModPath.Text) Or Not DirExists(txtSrcPath.Text)) Then
                Dim Msg, Title As String
                Dim Style As MsgBoxStyle
                Msg = "Either the file or folder specified does not exist" & vbCrLf & "or you are trying to compare a file and folder."    ' Set prompt.
                Style = vbOKOnly    ' Define buttons.
                Title = "Creation Error"
                result = MsgBox(Msg, Style, Title)
                ' An OK-only box can only return OK, so this always leaves the method.
                If result = vbOK Then
                    Exit Sub
                End If
            End If
            ' An output path naming an existing folder is rejected before any overwrite prompt is
            ' shown.
            If DirExists(txtOutPath.Text) Then
                Dim Msg, Title As String
                Dim Style As MsgBoxStyle
                Msg = "The file to create must not be a folder!"    ' Set prompt.
                Style = vbOKOnly    ' Define buttons.
                Title = "Creation Error"
                result = MsgBox(Msg, Style, Title)
                If result = vbOK Then
                    Exit Sub
                End If
            End If
            ' Cancel stops here. OK goes on to the run, and the existing patch file is then passed
            ' to the script as the output path.
            If (System.IO.File.Exists(txtOutPath.Text)) Then
                Dim Msg, Title As String
                Dim Style As MsgBoxStyle
                Msg = "The file you have specified already exists!" & vbCrLf & "If you continue it will be overwritten."    ' Set prompt.
                Style = vbOKCancel    ' Define buttons.
                Title = "File Exists"
                result = MsgBox(Msg, Style, Title)
                If result = vbCancel Then
                    Exit Sub
                End If
            End If
            ' The info file is created only when at least one info field has text. With every
            ' field empty, no file exists and the script gets no fifth argument.
            If txtInfoAuth.Text.Length > 0 Or txtInfoVer.Text.Length > 0 Or txtInfoTitle.Text.Length > 0 Or txtInfoGenre.Text.Length > 0 Or txtInfoLang.Text.Length > 0 Or txtInfoDateYear.Text.Length > 0 Or txtInfoDateMonth.Text.Length > 0 Or txtInfoDateDay.Text.Length > 0 Or txtInfoWeb.Text.Length > 0 Or txtInfoDesc.Text.Length > 0 Then
                If chkUTF8.Checked Then
                    ' The fields go one per line in a fixed order, with year, month and day joined
                    ' into a single line with no separators. CRLF is replaced before the lone LF,
                    ' so a line break in the description becomes one literal \n and the
                    ' description stays on one line. This overload writes UTF-8, and the True flag
                    ' appends to any existing file.
                    My.Computer.FileSystem.WriteAllText(NinjaFolder & "\php\info.txt", txtInfoAuth.Text & vbCrLf & txtInfoVer.Text & vbCrLf & txtInfoTitle.Text & vbCrLf & txtInfoGenre.Text & vbCrLf & txtInfoLang.Text & vbCrLf & txtInfoDateYear.Text & txtInfoDateMonth.Text & txtInfoDateDay.Text & vbCrLf & txtInfoWeb.Text & vbCrLf & Replace(Replace(txtInfoDesc.Text, vbCrLf, "\n"), vbLf, "\n"), True)

                Else
                    ' Same layout as above, but encoded with the system's default ANSI code page,
                    ' which matches the byte counts shown when chkUTF8 is unchecked.
                    My.Computer.FileSystem.WriteAllText(NinjaFolder & "\php\info.txt", txtInfoAuth.Text & vbCrLf & txtInfoVer.Text & vbCrLf & txtInfoTitle.Text & vbCrLf & txtInfoGenre.Text & vbCrLf & txtInfoLang.Text & vbCrLf & txtInfoDateYear.Text & txtInfoDateMonth.Text & txtInfoDateDay.Text & vbCrLf & txtInfoWeb.Text & vbCrLf & Replace(Replace(txtInfoDesc.Text, vbCrLf, "\n"), vbLf, "\n"), True, Encoding.Default)

                End If
            End If
            ' Disabling the form blocks a second click while the process runs, because the reads
            ' below block this thread until the script finishes.
            Me.Enabled = False
            frmWait.Show()
            Dim myProc As New Process
            myProc.StartInfo.FileName = NinjaFolder & "\php\php.exe"
            If System.IO.File.Exists(NinjaFolder & "\php\info.txt") Then
                ' The order is script path, source path, modified path, output path, format code
                ' and, if present, the info file path. The format code is passed without quotes,
                ' while the paths go through SafeArg so the quoting stays intact.
                myProc.StartInfo.Arguments = """" & NinjaFolder & "\php\ninja2.php"" """ & SafeArg(txtSrcPath.Text) & """ """ & SafeArg(txtModPath.Text) & """ """ & SafeArg(txtOutPath.Text) & """ " & SafeArg(formatCode) & " """ & NinjaFolder & "\php\info.txt"""
            Else
                myProc.StartInfo.Arguments = """" & NinjaFolder & "\php\ninja2.php"" """ & SafeArg(txtSrcPath.Text) & """ """ & SafeArg(txtModPath.Text) & """ """ & SafeArg(txtOutPath.Text) & """ " & SafeArg(formatCode)
            End If
            ' UseShellExecute must be False for standard output to be redirected. CreateNoWindow
            ' keeps a console window from appearing.
            myProc.StartInfo.UseShellExecute = False
            myProc.StartInfo.RedirectStandardOutput = True
            myProc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            myProc.StartInfo.CreateNoWindow = True
            myProc.Start()
            ' Reading to the end before WaitForExit keeps the child from stalling on a full output
            ' pipe. Bare LF line ends are widened to CRLF so the text shows as separate lines in
            ' Windows controls.
            ConsoleOut = Replace(myProc.StandardOutput.ReadToEnd(), vbLf, vbCrLf)
            myProc.WaitForExit()
            myProc.Dispose()
            frmWait.Hide()
            Me.Enabled = True
            ' The info file is deleted after each run, so a later run with empty info fields does
            ' not reuse this text.
            If System.IO.File.Exists(NinjaFolder & "\php\info.txt") Then
                Kill(NinjaFolder & "\php\info.txt")
            End If
            ' ConsoleOut has already been filled by the time the messages form opens.
            Messages.Show()
        Else
            ' This branch runs when any of the source, modified or output path boxes is empty.
            MsgBox("You must select a source file or folder," & vbCrLf & "a modified file or folder and a patch file" & vbCrLf & "before clicking Create!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub txtSrcPath_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles txtSrcPath.DragDrop
        Dim MyFiles() As String
        Dim i As Integer

        ' Assign the files to an array.
        MyFiles = e.Data.GetData(DataFormats.FileDrop, False)
        For i = 0 To MyFiles.Length - 1
            txtSrcPath.Text = MyFiles(i)
        Next
    End Sub
    Private Sub txtSrcPath_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles txtSrcPath.DragEnter
        ' Only file drops are accepted. Any other data gets None, so the drop is refused and
        ' DragDrop does not fire.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub txtModPath_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles txtModPath.DragDrop
        Dim MyFiles() As String
        Dim i As Integer
        ' Assign the files to an array.
        MyFiles = e.Data.GetData(DataFormats.FileDrop, False)
        For i = 0 To MyFiles.Length - 1
            txtModPath.Text = MyFiles(i)
        Next
    End Sub
    Private Sub txtModPath_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles txtModPath.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub txtOutPath_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles txtOutPath.DragDrop
        Dim MyFiles() As String
        Dim i As Integer

        ' Assign the files to an array.
        MyFiles = e.Data.GetData(DataFormats.FileDrop, False)
        For i = 0 To MyFiles.Length - 1
            txtOutPath.Text = MyFiles(i)
        Next
    End Sub
    Private Sub txtOutPath_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles txtOutPath.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' When the key press delivers character code 1, all text is selected, and setting Handled
    ''' stops the TextBox from also processing that character. The same pattern repeats for each
    ''' info box below.
    ''' </summary>
    Private Sub txtInfoDesc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoDesc.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub
    Private Sub txtInfoWeb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoWeb.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub
    Private Sub txtInfoLang_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoLang.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub
    Private Sub txtInfoGenre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoGenre.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub
    Private Sub txtInfoTitle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoTitle.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub
    Private Sub txtInfoVer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoVer.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub
    Private Sub txtInfoAuth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfoAuth.KeyPress
        If e.KeyChar = Convert.ToChar(1) Then
            DirectCast(sender, TextBox).SelectAll()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows an explanation of the UTF-8 checkbox. It changes no state.
    ''' </summary>
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        MsgBox("UTF-8 is a method of Unicode encoding where all characters other than 7-bit ASCII are stored in a multi-byte string. Unfortunately, while Unicode is a lovely idea, not all operating systems fully support it. For example, the Windows console is unable to render UTF-8 text." & vbCrLf & vbCrLf & "While UTF-8 may be possible in Linux and FreeBSD consoles and some Windows software, Windows Console applications will never be able to display it." & vbCrLf & vbLf & "To accomodate console users, NINJA will attempt to convert UTF-8 to the local codepage, but if a user's local codepage is not the same as your's, they will be unable to see any text except 7-bit ASCII." & vbCrLf & vbCrLf & "Unicode also takes more room and will yield less space in some languages." & vbCrLf & vbCrLf & "If you opt not to use UTF-8, NINJA will encode text using your system's local codepage, so users running an OS in your same language will have no problems reading the patch information on most all modern operating systems.", MsgBoxStyle.Information, "What is UTF-8?")

    End Sub

    Private Sub txtInfoDesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoDesc.TextChanged
        ' The counter counts bytes, not characters, in the encoding that will be used to write
        ' info.txt. In UTF-8 an é counts 2 bytes, so a description holding only é shows 1072 left.
        ' The result can go negative, because nothing limits typing. A CRLF counts 2 bytes, the
        ' same as the two-character \n it is written as.
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoDesc.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoDesc.Text)
        End If
        lblDescChar.Text = "(" & 1074 - ByteCount & "b left)"
    End Sub

    ''' <summary>
    ''' Same counting as the description, against a 512-byte budget.
    ''' </summary>
    Private Sub txtInfoWeb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoWeb.TextChanged
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoWeb.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoWeb.Text)
        End If
        lblWebChar.Text = "(" & 512 - ByteCount & "b left)"
    End Sub

    Private Sub txtInfoLang_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoLang.TextChanged
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoLang.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoLang.Text)
        End If
        lblLangChar.Text = "(" & 48 - ByteCount & "b left)"
    End Sub

    Private Sub txtInfoGenre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoGenre.TextChanged
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoGenre.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoGenre.Text)
        End If
        lblGenreChar.Text = "(" & 48 - ByteCount & "b left)"
    End Sub

    Private Sub txtInfoTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoTitle.TextChanged
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoTitle.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoTitle.Text)
        End If
        lblTitleChar.Text = "(" & 256 - ByteCount & "b left)"
    End Sub

    ''' <summary>
    ''' The version field has the smallest budget, so a few multi-byte UTF-8 characters use it up
    ''' quickly.
    ''' </summary>
    Private Sub txtInfoVer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoVer.TextChanged
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoVer.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoVer.Text)
        End If
        lblVerChar.Text = "(" & 11 - ByteCount & "b left)"
    End Sub

    ''' <summary>
    ''' The author budget is 84 bytes, and the value is recomputed on every keystroke.
    ''' </summary>
    Private Sub txtInfoAuth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfoAuth.TextChanged
        Dim ByteCount As Integer
        If chkUTF8.Checked Then
            ByteCount = System.Text.Encoding.UTF8.GetByteCount(txtInfoAuth.Text)
        Else
            ByteCount = System.Text.Encoding.Default.GetByteCount(txtInfoAuth.Text)
        End If
        lblAuthChar.Text = "(" & 84 - ByteCount & "b left)"
    End Sub

    ''' <summary>
    ''' Switching the encoding changes every byte count, so all seven counters are recomputed. The
    ''' handlers ignore sender and e, so passing the checkbox's own arguments is harmless.
    ''' </summary>
    Private Sub chkUTF8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUTF8.CheckedChanged
        txtInfoAuth_TextChanged(sender, e)
        txtInfoVer_TextChanged(sender, e)
        txtInfoTitle_TextChanged(sender, e)
        txtInfoGenre_TextChanged(sender, e)
        txtInfoLang_TextChanged(sender, e)
        txtInfoWeb_TextChanged(sender, e)
        txtInfoDesc_TextChanged(sender, e)
    End Sub
End Class
