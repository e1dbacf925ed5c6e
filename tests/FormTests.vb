' The forms share one display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks single frmMain features on their own, without running Create.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub MainFormIsMadeWithItsIcon()
        Using f As New frmMain
            Assert.Equal(16, f.Icon.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ByteCounterCountsUtf8Bytes()
        Using f As New frmMain
            f.chkUTF8.Checked = True
            f.txtInfoTitle.Text = "é"
            ' é takes two UTF-8 bytes, so the expected count drops by two, not one.
            Assert.Equal("(254b left)", f.lblTitleChar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DirExistsIsTrueOnlyForAFolder()
        Dim folder = CreateTests.NewFolder()
        Dim file = Path.Combine(folder, "a.bin")
        IO.File.WriteAllText(file, "a")
        Using f As New frmMain
            Assert.True(f.DirExists(folder))
            Assert.False(f.DirExists(file))
            ' A missing path counts as not a folder, just as a file does.
            Assert.False(f.DirExists(Path.Combine(folder, "missing")))
        End Using
    End Sub

    <Fact>
    Public Sub AboutButtonOpensTheAboutBox()
        Using f As New frmMain
            f.Show()
            f.btnHelp.PerformClick()
            Dim about = Application.OpenForms.OfType(Of frmAbout)().Single()
            Assert.True(about.Visible)
            ' Closed so that later tests, which look up open forms by type, find no leftover about
            ' box.
            about.Close()
        End Using
    End Sub
End Class
