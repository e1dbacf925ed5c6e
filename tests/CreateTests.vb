''' <summary>
''' Drives frmMain end to end. Each test writes files into fresh temp folders and sets any form
''' fields first. Create then fills the three paths and clicks Create. Results are checked in the
''' output file, the shared ConsoleOut and the Messages form left open.
''' </summary>
Public Class CreateTests

    ' Makes an empty folder under the temp folder.
    Friend Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ' Shows frmMain, points NinjaFolder at the php folder beside the tests, fills the paths and
    ' clicks Create.
    Private Shared Sub Create(ByVal f As frmMain, ByVal source As String, ByVal modified As String, ByVal output As String)
        f.Show()
        ' A trailing '/' is trimmed because paths are built by appending '/php/...', as the
        ' info.txt check below does.
        NinjaFolder = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        f.txtSrcPath.Text = source
        f.txtModPath.Text = modified
        f.txtOutPath.Text = output
        f.btnCreate.PerformClick()
    End Sub

    <Fact>
    Public Sub CreateFromTwoFilesWithDetails()
        Dim folder = NewFolder()
        File.WriteAllText(Path.Combine(folder, "old.bin"), "hello world")
        ' One letter changes case at index 4 and '!' is appended, which is why two bytes are
        ' expected changed.
        File.WriteAllText(Path.Combine(folder, "new.bin"), "hellO world!")
        Dim output = Path.Combine(folder, "out.rup")
        Using f As New frmMain
            f.txtInfoTitle.Text = "Tést"
            f.txtInfoDesc.Text = "one" & Environment.NewLine & "two"
            Create(f, Path.Combine(folder, "old.bin"), Path.Combine(folder, "new.bin"), output)
            Assert.True(File.Exists(output))
            Assert.Contains("new.bin: 2 bytes changed", ConsoleOut)
            Assert.Contains("Title: Tést", ConsoleOut)
            ' VB strings have no escapes, so this looks for a literal backslash-n where the
            ' description's line break was.
            Assert.Contains("Description: one\ntwo", ConsoleOut)
            Assert.Equal(ConsoleOut, Application.OpenForms.OfType(Of Messages)().Single().txtOutput.Text)
            ' info.txt must not be left behind after Create.
            Assert.False(File.Exists(NinjaFolder & "/php/info.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub CreateFromTwoFoldersWithAChangedAndAnAddedFile()
        Dim source = NewFolder()
        Dim modified = NewFolder()
        File.WriteAllText(Path.Combine(source, "a.bin"), "abc")
        File.WriteAllText(Path.Combine(modified, "a.bin"), "abd")
        File.WriteAllText(Path.Combine(modified, "b.bin"), "new")
        Dim output = Path.Combine(NewFolder(), "out.rup")
        Using f As New frmMain
            f.cmbFormat.Text = "gb"
            Create(f, source, modified, output)
            ' a.bin differs only at offset 2 ('c' to 'd', hex 64). b.bin is new, so all its bytes
            ' (6e6577) go at offset 0.
            Assert.Equal("FORMAT gb" & vbLf & "FILE 3 a.bin" & vbLf & "00000002 64" & vbLf & "FILE 3 b.bin" & vbLf & "00000000 6e6577" & vbLf, File.ReadAllText(output))
            Assert.Contains("b.bin: new file, 3 bytes", ConsoleOut)
        End Using
    End Sub
End Class
