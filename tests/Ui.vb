Imports System.Reflection

REM Drives Form1 as a person does: through its controls, its events and the real folder dialog
Module Ui

    REM A new folder with the named files in it
    Function NewFolder(ParamArray files As String()) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For Each name In files
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

    REM Opens the window on a saved game folder, as a start of the program does
    Function Open(folder As String) As BrileLio.Form1
        BrileLio.My.Settings.FolderLoc = folder
        Dim form As New BrileLio.Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    REM Raises a control's event through its On method (OnClick, OnMouseHover, OnMouseLeave)
    Sub Raise(target As Control, method As String)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    REM Keeps the message loop running until done, for 20 seconds at most
    Function WaitFor(done As Func(Of Boolean)) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(20)
        Do Until done() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    REM What a file holds once the program has let go of it, else Nothing
    Function Landed(file As String) As String
        Try
            Return IO.File.ReadAllText(file)
        Catch ex As IOException
            Return Nothing
        End Try
    End Function

    REM Answers the next folder dialog: clicks down its tree to the folder and presses OK, or Cancel for Nothing
    Sub AnswerFolderDialog(folder As String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Browse For Folder")
                If dialog Is Nothing Then Return
                timer.Stop()
                If folder IsNot Nothing Then Choose(dialog.Controls.OfType(Of TreeView)().First(), folder)
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = If(folder Is Nothing, "Cancel", "OK")).PerformClick()
            End Sub
        timer.Start()
    End Sub

    REM Desktop, My Computer, the disk that holds the folder, then each folder of its path
    Private Sub Choose(tree As TreeView, folder As String)
        Dim computer = tree.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "My Computer")
        computer.Expand()
        For Each disk As TreeNode In computer.Nodes
            Dim node = disk
            For Each part In folder.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                node.Expand()
                node = node.Nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) n.Text = part)
                If node Is Nothing Then Exit For
            Next
            If node IsNot Nothing Then
                tree.SelectedNode = node
                Return
            End If
        Next
    End Sub
End Module
