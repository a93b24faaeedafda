''' <summary>
''' Each test points the saved FolderLoc setting at a new temporary folder, opens Form1 on it
''' through the Ui helpers, drives it by clicks or raised events, then checks Button2's border
''' colour, TextBox1's text and which start controls are visible. What sits in the folder decides
''' what is expected, and every test except the last closes its form.
''' </summary>
Public Class LauncherTests

    ''' <summary>
    ''' TextBox1 shows Hint while the folder is judged wrong and Located once the game is found
    ''' there.
    ''' </summary>
    Const Hint = "Manually select your folder if it appears RED"
    Const Located = "MapleStory is located! Have fun!"

    <Fact>
    Sub StartFindsTheGameInTheSavedFolder()
        Dim form = Open(NewFolder("RendaTo.exe"))
        Assert.Equal(Color.Lime, form.Button2.FlatAppearance.BorderColor)
        Assert.Equal(Located, form.TextBox1.Text)
        Assert.True(form.PictureBox4.Visible AndAlso form.Label1.Visible)
        form.Close()

        ' An empty folder reverses every check: red border, Hint, and the start picture and label
        ' hidden.
        form = Open(NewFolder())
        Assert.Equal(Color.Red, form.Button2.FlatAppearance.BorderColor)
        Assert.Equal(Hint, form.TextBox1.Text)
        Assert.False(form.PictureBox4.Visible OrElse form.Label1.Visible)
        form.Close()
    End Sub

    <Fact>
    Sub FolderButtonSavesThePickedFolder()
        Dim form = Open(NewFolder())

        ' The answer is queued before the click because the folder dialog is modal and holds the
        ' click until the helper's timer presses OK.
        Dim game = NewFolder("RendaTo.exe")
        AnswerFolderDialog(game)
        form.Button2.PerformClick()
        Assert.Equal(game, BrileLio.My.Settings.FolderLoc)
        Assert.Equal(game, form.TextBox1.Text)
        Assert.False(form.PictureBox5.Visible OrElse form.TextBox3.Visible)
        Assert.True(form.PictureBox4.Visible AndAlso form.Label1.Visible)
        ' With only RendaTo.exe picked, the border is expected to stay red; the MapleStory.exe
        ' folder below turns it lime.
        Assert.Equal(Color.Red, form.Button2.FlatAppearance.BorderColor)

        Dim maple = NewFolder("MapleStory.exe")
        AnswerFolderDialog(maple)
        form.Button2.PerformClick()
        Assert.True(form.PictureBox5.Visible)
        Assert.Equal(Color.Lime, form.Button2.FlatAppearance.BorderColor)

        ' Cancel leaves both the setting and TextBox1 at the last folder picked.
        AnswerFolderDialog(Nothing)
        form.Button2.PerformClick()
        Assert.Equal(maple, BrileLio.My.Settings.FolderLoc)
        Assert.Equal(maple, form.TextBox1.Text)
        form.Close()
    End Sub

    <Fact>
    Sub HoverShowsTheFolderAndLeavingShowsTheHint()
        Dim folder = NewFolder()
        Dim form = Open(folder)
        Raise(form.Button2, "OnMouseHover")
        Assert.Equal(folder, form.TextBox1.Text)
        Raise(form.Button2, "OnMouseLeave")
        Assert.Equal(Hint, form.TextBox1.Text)

        ' MapleStory.exe is added after opening, so Located shows the folder is checked again on
        ' leave.
        File.WriteAllText(Path.Combine(folder, "MapleStory.exe"), "")
        Raise(form.Button2, "OnMouseHover")
        Raise(form.Button2, "OnMouseLeave")
        Assert.Equal(Located, form.TextBox1.Text)
        form.Close()
    End Sub

    <Fact>
    Sub CloseButtonClosesTheWindow()
        Dim form = Open(NewFolder())
        Raise(form.PictureBox6, "OnClick")
        Assert.True(form.IsDisposed)
    End Sub
End Class
