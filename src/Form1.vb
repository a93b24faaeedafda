Imports System.Net

Public Class Form1
  


    REM Function to check file location
    Public Function FileFolderExists(ByVal strFullPath As String) As Boolean

        On Error GoTo Err_Handler

       REM Checks if the file or directory exists
        If (Dir(strFullPath, FileAttribute.Directory) <> vbNullString) Then

        FileFolderExists = True

        End If

Err_Handler:
        On Error GoTo 0

    End Function

REM Loading necessary things
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        REM Website to load
        WebBrowser1.Navigate("Http://news.example/")

        REM Checking file location and renaming
        If FileFolderExists(My.Settings.FolderLoc & "/RendaTo.exe") Then
            Button2.FlatAppearance.BorderColor = Color.Lime
            TextBox1.Text = "MapleStory is located! Have fun!"
            PictureBox4.Show()
            Label1.Show()
        End If

    End Sub

    REM Progress bar as a function
    Private Sub client_ProgressChanged(ByVal sender As Object, ByVal e As  _
     DownloadProgressChangedEventArgs)

        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = If(totalBytes > 0, bytesIn / totalBytes * 100, 0)

        REM The progress bar thing
        ProgressBar1.Show()
        ProgressBar1.Value = CInt(Math.Truncate(percentage))
    End Sub


    REM Checks for updates button
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim client As New WebClient()
        REM Downloads the latest version name
        Dim latestVersion As String = client.DownloadString("https://files.example/launcher/Uptodate.txt")
        REM Puts it in the text
        Me.Text = latestVersion


        REM If latest version is not the same as in the downloaded text file.
        If My.Settings.Version <> Text Then

            REM Downloads and adds to progress bar thingy
            Dim patchClient As New WebClient()
            AddHandler patchClient.DownloadProgressChanged, AddressOf client_ProgressChanged

            REM Changes the button text
            Button1.Text = "Go to your folder"

            REM Actually downloads the patch file
            patchClient.DownloadFileAsync(New Uri("https://files.example/launcher/" + Text + ".exe"), My.Settings.FolderLoc + "/RendaTo Patch.exe")


        End If

        REM If its the latest version, have the button say bla bla. This is to warn users cause if the launcher redownloads the patch each time we launch it, well, yes it would run the patch again..
        If My.Settings.Version = Text Then
            Button1.Text = "No New Updates!"
            Button1.FlatAppearance.BorderColor = Color.Lime
        End If
    End Sub

REM Folder explorer
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        REM Opens the file explorer in the location Documents
        Dim fbd As New FolderBrowserDialog
        fbd.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

REM More folder explorer
        If (fbd.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then

            REM Saves the folder that they selected
            My.Settings.FolderLoc = fbd.SelectedPath

            REM Says file location on the textbox
            TextBox1.Text = My.Settings.FolderLoc

            REM Checks if the launcher is in the selected folder
            If FileFolderExists(My.Settings.FolderLoc + "/RendaTo.exe") Then

                REM Hides download pictureboxes and shows the other picturxboxes
                PictureBox5.Hide()
                TextBox3.Hide()
                PictureBox4.Show()
                Label1.Show()

            Else

                REM Shows download pictureboxes and hides the launch ones
                PictureBox5.Show()
                TextBox3.Hide()
                PictureBox4.Hide()
                Label1.Hide()

            End If

        End If

        REM Makes the button flat apperence stuff
        If FileFolderExists(My.Settings.FolderLoc + "/MapleStory.exe") Then
            Button2.FlatAppearance.BorderColor = Color.Lime
        End If

    End Sub

    REM Changes the textbox when the mouse hovers the button
    Private Sub Button2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.MouseHover
        TextBox1.Text = My.Settings.FolderLoc

        REM Makes the button flat apperence stuff again
        If FileFolderExists(My.Settings.FolderLoc + "/MapleStory.exe") Then
            Button2.FlatAppearance.BorderColor = Color.Lime
        End If

        REM Checks if the launcher is in the selected folder
        If FileFolderExists(My.Settings.FolderLoc + "/RendaTo.exe") Then

            REM Hides download pictureboxes
            PictureBox5.Hide()
            TextBox3.Hide()
        End If

    End Sub

    REM When the mouse leaves the button
    Private Sub Button2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave
        TextBox1.Text = "Manually select your folder if it appears RED"
        If Button2.FlatAppearance.BorderColor = Color.Lime Then
        TextBox1.Text = "MapleStory is located! Have fun!"
            End If
    End Sub

    REM Closes the application
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Me.Close()
    End Sub

    REM Launch MapleStory
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Shell(My.Settings.FolderLoc + "/RendaTo.exe")
        Me.Close()
    End Sub

    REM The file download
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

        REM When the user click download, its text goes away
        TextBox3.Hide()

        REM Files needed to download
        Dim client As New WebClient()
        AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
        client.DownloadFileAsync(New Uri("https://files.example/launcher/ijl15.dll"), My.Settings.FolderLoc + "/ijl15.dll")
        Dim lenDllClient As New WebClient()
        lenDllClient.DownloadFileAsync(New Uri("https://files.example/launcher/LEN.dll"), My.Settings.FolderLoc + "/LEN.dll")
        Dim lenIniClient As New WebClient()
        lenIniClient.DownloadFileAsync(New Uri("https://files.example/launcher/LEN.ini"), My.Settings.FolderLoc + "/LEN.ini")
        Dim launcherClient As New WebClient()
        launcherClient.DownloadFileAsync(New Uri("https://files.example/launcher/RendaTo.exe"), My.Settings.FolderLoc + "/RendaTo.exe")
    End Sub

    REM MouseHover
    Private Sub PictureBox3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover

        REM If there are no new updates and the launcher is found, the pictureboxes show.
        If Button1.Text = "No New Updates!" AndAlso FileFolderExists(My.Settings.FolderLoc + "/RendaTo.exe") Then
            PictureBox4.Show()
            Label1.Show()
        End If

    End Sub

    End Class
