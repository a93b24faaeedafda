REM Runs against the stand-in for files.example (stubs/files-example.sh) serving FILES_EXAMPLE_ROOT
Public Class ServerTests

    ''' <summary>
    ''' Tests write into the launcher folder under FILES_EXAMPLE_ROOT to decide what the server
    ''' returns.
    ''' </summary>
    Private ReadOnly served As String = Path.Combine(Environment.GetEnvironmentVariable("FILES_EXAMPLE_ROOT"), "launcher")

    <Fact>
    Sub NewerVersionDownloadsThePatch()
        ' A version other than the saved one makes the click fetch 9.9.exe and save it as RendaTo
        ' Patch.exe in the game folder.
        File.WriteAllText(Path.Combine(served, "Uptodate.txt"), "9.9")
        File.WriteAllText(Path.Combine(served, "9.9.exe"), "patch 9.9")
        Dim folder = NewFolder()
        Dim form = Open(folder)
        form.Button1.PerformClick()
        Assert.Equal("9.9", form.Text)
        Assert.Equal("Go to your folder", form.Button1.Text)
        Dim patch = Path.Combine(folder, "RendaTo Patch.exe")
        ' The download finishes later: WaitFor keeps the message loop running, and Landed gives
        ' Nothing while the file is still held, so the content is compared only once written.
        Assert.True(WaitFor(Function() Landed(patch) = "patch 9.9"))
        Assert.True(WaitFor(Function() form.ProgressBar1.Visible))
        form.Close()
    End Sub

    <Fact>
    Sub SameVersionSaysNoNewUpdates()
        ' Serving the saved version itself means no patch: the expected results are the no-updates
        ' text, a lime border and no patch file.
        File.WriteAllText(Path.Combine(served, "Uptodate.txt"), BrileLio.My.Settings.Version)
        Dim folder = NewFolder()
        Dim form = Open(folder)
        form.Button1.PerformClick()
        Assert.Equal("No New Updates!", form.Button1.Text)
        Assert.Equal(Color.Lime, form.Button1.FlatAppearance.BorderColor)
        Assert.False(File.Exists(Path.Combine(folder, "RendaTo Patch.exe")))

        ' RendaTo.exe arrives after opening, and hovering PictureBox3 must check the folder again
        ' to show the start controls.
        File.WriteAllText(Path.Combine(folder, "RendaTo.exe"), "")
        Raise(form.PictureBox3, "OnMouseHover")
        Assert.True(form.PictureBox4.Visible AndAlso form.Label1.Visible)
        form.Close()
    End Sub

    <Fact>
    Sub DownloadFetchesEachGameFile()
        Dim folder = NewFolder()
        Dim form = Open(folder)
        Raise(form.PictureBox5, "OnClick")
        Assert.False(form.TextBox3.Visible)
        ' The files served under these names are the expected contents.
        For Each name In {"ijl15.dll", "LEN.dll", "LEN.ini", "RendaTo.exe"}
            Dim expected = File.ReadAllText(Path.Combine(served, name))
            Dim target = Path.Combine(folder, name)
            Assert.True(WaitFor(Function() Landed(target) = expected), name)
        Next
        form.Close()
    End Sub

    <Fact>
    Sub StartRunsTheGameAndCloses()
        Dim folder = NewFolder()
        File.Copy(Path.Combine(served, "RendaTo.exe"), Path.Combine(folder, "RendaTo.exe"))
        Dim form = Open(folder)
        ' RendaTo.started appearing in the folder shows the copied RendaTo.exe was run before the
        ' form closed.
        Raise(form.PictureBox4, "OnClick")
        Assert.True(form.IsDisposed)
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(folder, "RendaTo.started"))))
    End Sub
End Class
