' Builds an HTML page for an extension by filling placeholders in a template from the startup
' folder. It uses a name, up to seven labelled variables with default values, an optional partview
' element, a preview image and the lines of the result box. The chosen image sits in the user Temp
' folder and is mirrored there as a jpg named after the cleaned extension name. Both action
' buttons first regenerate the page and its image in RenderHTML. One then opens the page in
' CustomScripts; the other zips page and image.
Imports System.IO
Imports Ionic.Zip

Public Class FormG

    Dim sl As String = vbCrLf
    ''' <summary>
    ''' A file name relative to UserFolder\Temp, not a full path; while empty, the existence checks
    ''' test the folder itself, which File.Exists reports as false.
    ''' </summary>
    Dim imageSrc As String = ""

    Private Sub FormG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WriteTxt.InitialisePathUser()
    End Sub

    Private Sub BtnSelectImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectImage.Click

        ' Cancel gives "", which keeps the image chosen before.
        Dim choice As String = aquisitionFichiersExt.aquerirImg()
        If choice <> "" Then imageSrc = choice
        If File.Exists(WriteTxt.UserFolder & "\Temp\" & imageSrc) Then
            ' Loading through a byte array leaves no handle on the file, so the copy just below
            ' can read it.
            PictureOverview.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(WriteTxt.UserFolder & "\Temp\" & imageSrc)))
            ' An image that already has the extension's name is its own copy.
            If StrComp(imageSrc, ExtensionFileName() & ".jpg", CompareMethod.Text) <> 0 Then FileCopy(WriteTxt.UserFolder & "\Temp\" & imageSrc, WriteTxt.UserFolder & "\Temp\" & ExtensionFileName() & ".jpg")
        End If
    End Sub

    ''' <summary>
    ''' Recomputed from TextName on every call, so renaming after picking an image changes every
    ''' target name. For example " Mon outil-é/2 " gives "Mon_outil_e_2".
    ''' </summary>
    Function ExtensionFileName() As String
        Dim fn As String = TextName.Text.Trim()
        fn = fn.Replace(" ", "_")
        fn = fn.Replace("é", "e")
        fn = fn.Replace("è", "e")
        fn = fn.Replace("ê", "e")
        fn = fn.Replace("à", "a")
        fn = fn.Replace("/", "_")
        fn = fn.Replace("\", "_")
        fn = fn.Replace("-", "_")
        Return fn
    End Function

    Sub GenerateHTMLExtension()
        Dim path As String = WriteTxt.UserFolder & "\RenderHTML\" & ExtensionFileName() & ".html"

        Dim html As String = WriteTxt.LireTexte(Application.StartupPath & "\base_html\template.html")
        Dim imgurl As String
        Dim variables As String
        ' The title takes the raw text, not the cleaned file name.
        html = html.Replace("{title}", TextName.Text)


        variables = ""
        ' An unlabelled variable yields an empty string, so only labelled fields appear on the
        ' page.
        variables &= recupVar(Var1, "Var1", Defaut1)
        variables &= recupVar(Var2, "Var2", Defaut2)
        variables &= recupVar(Var3, "Var3", Defaut3)
        variables &= recupVar(Var4, "Var4", Defaut4)
        variables &= recupVar(Var5, "Var5", Defaut5)
        variables &= recupVar(Var6, "Var6", Defaut6)
        variables &= recupVar(Var7, "Var7", Defaut7)

        If CheckPartview.Checked Then
            html = html.Replace("<!--partview!-->", "<partview></partview>")
        Else
            html = html.Replace("<!--partview!-->", "")
        End If

        html = html.Replace("{variables}", variables)

        Dim pimage As String = WriteTxt.UserFolder & "\RenderHTML\" & ExtensionFileName() & ".jpg"
        ' With no picked image, the default temp.jpg is copied so the page's image reference
        ' always resolves.
        If File.Exists(WriteTxt.UserFolder & "\Temp\" & imageSrc) Then
            FileCopy(WriteTxt.UserFolder & "\Temp\" & imageSrc, pimage)
        Else
            FileCopy(Application.StartupPath & "\base_html\temp.jpg", pimage)
        End If

        imgurl = ExtensionFileName() & ".jpg"
        html = html.Replace("{images}", imgurl)

        ' Unlike the markup, all seven variables are always declared; unlabelled ones become empty
        ' strings, so generated code can refer to Var1 to Var7 either way.
        variables = recupVarJs(Var1, "Var1")
        variables &= recupVarJs(Var2, "Var2")
        variables &= recupVarJs(Var3, "Var3")
        variables &= recupVarJs(Var4, "Var4")
        variables &= recupVarJs(Var5, "Var5")
        variables &= recupVarJs(Var6, "Var6")
        variables &= recupVarJs(Var7, "Var7")

        html = html.Replace("{variablesjavascript}", variables)


        variables = "var code = "
        Dim line As String
        ' For lines a and b this builds: var code = "a" + ';\r' + "b" + ';\r' + '';
        For Each line In result.Lines
            variables = variables & """" & line & """ + ';\r' + "
        Next

        variables = variables & "'';"


        html = html.Replace("{gencode}", variables)
        WriteTxt.SauverTexte(path, html)

    End Sub


    Private Function recupVar(ByVal tb As TextBox, ByVal name As String, ByVal dv As TextBox) As String
        Dim lin As String = ""

        If tb.Text <> "" Then
            ' The input's id is the variable name, which is what recupVarJs reads back with
            ' getElementById.
            lin = "<div class=""line"" >" & sl
            lin &= "<div class=""label"" >" & tb.Text & "</div>" & sl
            lin &= "<input id=""" & name & """ type=""text"" value=""" & dv.Text & """ />" & sl
            lin &= "</div>" & sl
        End If

        Return lin
    End Function

    Private Function recupVarJs(ByVal tb As TextBox, ByVal name As String) As String
        Dim lin As String = ""

        If tb.Text <> "" Then
            lin = "var " & name & " = document.getElementById(""" & name & """).value;" & sl

        Else
            lin = "var " & name & " = '';" & sl
        End If

        Return lin
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        GenerateHTMLExtension()

        Dim custom As CustomScripts
        ' Same path GenerateHTMLExtension just wrote.
        Dim path As String = WriteTxt.UserFolder & "\RenderHTML\" & ExtensionFileName() & ".html"
        custom = New CustomScripts
        custom.URLFILE = path
        custom.Show()

    End Sub

    Private Sub BtnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerate.Click

        GenerateHTMLExtension()

        Dim path As String = WriteTxt.UserFolder & "\RenderHTML\" & ExtensionFileName() & ".html"

        Dim imgpath As String = WriteTxt.UserFolder & "\RenderHTML\" & ExtensionFileName() & ".jpg"

        Dim zip As New ZipFile()

        ' An empty directory argument puts both entries at the zip root.
        zip.AddFile(path, "")
        zip.AddFile(imgpath, "")

        Dim winDialog As New SaveFileDialog()
        winDialog.Filter = "ZIP (*.zip)|*.zip"
        ' The suggested name is the lowercased raw text, not ExtensionFileName.
        winDialog.FileName = TextName.Text.ToLower()
        winDialog.Title = "Vers le fichier zip"
        Dim dlgResult As DialogResult = winDialog.ShowDialog()

        ' The archive is written only on OK; dialog and zip are disposed in both cases.
        If dlgResult = DialogResult.OK AndAlso winDialog.FileName <> "" Then
            zip.Save(winDialog.FileName)
            MsgBox("Export OK")
        End If
        winDialog.Dispose()
        zip.Dispose()

    End Sub

End Class
