''' <summary>
''' Drives FormG as a user does, each test with a fresh ALLUSERSPROFILE. The modal windows (the file
''' dialogs and MsgBox) are answered by a timer that ticks inside their message loop.
''' </summary>
Public Class FormGTests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As FormG
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, and it keeps ticking inside a modal dialog's
    ''' message loop, so Answer runs while PerformClick is still blocked on the dialog it opened.
    ''' </summary>
    Private ReadOnly answers As New Timer With {.Interval = 200}
    ' The path typed into the next file dialog; Nothing cancels it.
    Private dialogAnswer As String
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(root)
        ' The variable is set before FormG is built, because the first test expects the user
        ' folders under root\CNC_PAD as soon as the form exists.
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", root)
        form = New FormG()
        form.Show()
        AddHandler answers.Tick, AddressOf Answer
        answers.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        ' OpenForms is copied first because clicking a dialog's button closes it, which would
        ' change the collection during the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If open.GetType().Name = "MessageBoxForm" Then
                ' The private msgbox_text field is read by reflection, so each message box's text
                ' is recorded in the order it appeared.
                messages.Add(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
                open.AcceptButton.PerformClick()
            ElseIf open.GetType().Name = "DialogForm" AndAlso dialogAnswer Is Nothing Then
                open.CancelButton.PerformClick()
            ElseIf open.GetType().Name = "DialogForm" Then
                ' The first editable combo box is taken as the file-name box; First throws if the
                ' dialog has none.
                open.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = dialogAnswer
                open.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Private Function UserPath(ParamArray parts As String()) As String
        ' For example, UserPath("Temp", "pocket.jpg") gives root\CNC_PAD\Temp\pocket.jpg.
        Return Path.Combine({root, "CNC_PAD"}.Concat(parts).ToArray())
    End Function

    <Fact>
    Public Sub StartMakesTheUserFolders()
        Assert.Equal("CNC PAD Extensions creator", form.Text)
        Assert.Equal(root & "\CNC_PAD", WriteTxt.UserFolder)
        For Each folder In {"dataparams", "plugins", "Temp", "RenderHTML"}
            Assert.True(Directory.Exists(UserPath(folder)), folder)
        Next
    End Sub

    <Fact>
    Public Sub OverviewWritesThePageAndOpensIt()
        ' The leading and trailing spaces stay in the page title, but the file name is trimmed and
        ' its hyphen becomes an underscore, giving My_Pocket_1.
        form.TextName.Text = " My Pocket-1 "
        form.Var1.Text = "Radius R"
        form.Defaut1.Text = "2.5"
        form.Var2.Text = "Depth"
        form.Defaut2.Text = "-3"
        ' An empty Var3 gets no input box, but the page still declares the variable as ''.
        form.Var3.Text = ""
        form.result.Text = "G77 R{1} X{2}" & vbCrLf & "G80"
        form.CheckPartview.Checked = True

        form.Button1.PerformClick()

        Dim html = File.ReadAllText(UserPath("RenderHTML", "My_Pocket_1.html"))
        Assert.Contains("<title> My Pocket-1 </title>", html)
        Assert.Contains("<input id=""Var1"" type=""text"" value=""2.5"" />", html)
        Assert.Contains("<input id=""Var2"" type=""text"" value=""-3"" />", html)
        Assert.DoesNotContain("id=""Var3""", html)
        Assert.Contains("var Var3 = '';", html)
        Assert.Contains("<partview></partview>", html)
        Assert.Contains("src=""My_Pocket_1.jpg""", html)
        ' Each CRLF-separated line of result becomes a quoted piece followed by ';\r', and the
        ' chain ends with ''.
        Assert.Contains("var code = ""G77 R{1} X{2}"" + ';\r' + ""G80"" + ';\r' + '';", html)
        Assert.Equal(File.ReadAllBytes(Path.Combine(Application.StartupPath, "base_html", "temp.jpg")),
                     File.ReadAllBytes(UserPath("RenderHTML", "My_Pocket_1.jpg")))
        Dim preview = Application.OpenForms.OfType(Of CustomScripts)().Single()
        Assert.Equal("Module Name", preview.Text)
        preview.Close()
    End Sub

    <Fact>
    Public Sub ExportSavesTheZipOnlyOnOk()
        Dim zipPath = Path.Combine(root, "out.zip")
        ' No answer is set yet, so the save dialog is cancelled; the test expects no file and no
        ' message.
        form.BtnGenerate.PerformClick()
        Assert.False(File.Exists(zipPath))
        Assert.Empty(messages)

        dialogAnswer = zipPath
        form.BtnGenerate.PerformClick()

        Using zip = Ionic.Zip.ZipFile.Read(zipPath)
            ' The entry names are sorted, so their order in the archive doesn't matter.
            Assert.Equal({"CNC.html", "CNC.jpg"}, zip.EntryFileNames.OrderBy(Function(n) n))
        End Using
        Assert.Equal({"Export OK"}, messages)
    End Sub

    <Fact>
    Public Sub SelectImageCopiesAndShowsIt()
        form.BtnSelectImage.PerformClick()
        Assert.Null(form.PictureOverview.Image)

        dialogAnswer = Path.Combine(root, "pocket.jpg")
        ' A real JPEG is written so that loading the chosen file as an image succeeds.
        Using picture As New Bitmap(8, 8)
            picture.Save(dialogAnswer, Imaging.ImageFormat.Jpeg)
        End Using
        form.BtnSelectImage.PerformClick()

        Assert.NotNull(form.PictureOverview.Image)
        Dim chosen = File.ReadAllBytes(dialogAnswer)
        Assert.Equal(chosen, File.ReadAllBytes(UserPath("Temp", "pocket.jpg")))
        ' The chosen image is copied twice: once under its own name and once as CNC.jpg.
        Assert.Equal(chosen, File.ReadAllBytes(UserPath("Temp", "CNC.jpg")))
        ' A second choice that is cancelled keeps the first, which the page takes instead of the
        ' default one.
        dialogAnswer = Nothing
        form.BtnSelectImage.PerformClick()
        form.GenerateHTMLExtension()
        Assert.Equal(chosen, File.ReadAllBytes(UserPath("RenderHTML", "CNC.jpg")))
        ' An image that already has the extension's name is not copied onto itself.
        form.TextName.Text = "pocket"
        dialogAnswer = Path.Combine(root, "pocket.jpg")
        form.BtnSelectImage.PerformClick()
        Assert.Equal(chosen, File.ReadAllBytes(UserPath("Temp", "pocket.jpg")))
    End Sub

    ''' <summary>
    ''' The timer is disposed first so it can't tick into a disposed form; then the temp tree is
    ''' removed. xUnit makes a fresh instance for each test and disposes it afterwards.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        answers.Dispose()
        form.Dispose()
        Directory.Delete(root, True)
    End Sub
End Class
