Imports System.IO


''' <summary>
''' Image choices are copied into UserFolder\Temp, so InitialisePathUser must have set UserFolder
''' before this module is used.
''' </summary>
Module aquisitionFichiersExt
    'ouvre une boite de dialogue pour selection d'une image .jpg
    Function aquerirImg() As String
        Dim Fenimg As New OpenFileDialog()
        ' modifie les propriétés par défaut de la boîte de dialogue
        'on ne veux que les extensions jpg
        Fenimg.Filter = "Jpg (*.jpg)|*.jpg;*.jpeg"
        Fenimg.FileName = ""
        Fenimg.Multiselect = False
        Fenimg.Title = "Chose image ...."
        Fenimg.ShowDialog()
        Dim st As String
        st = ""
        If Fenimg.FileName <> "" Then

            st = nomFichier(Fenimg.FileName)
            Dim strForm As String
            strForm = UserFolder + "\Temp\" + nomFichier(Fenimg.FileName)
            ' Any earlier copy with the same name is removed first. Errors are ignored because the
            ' file may not exist yet.
            Try
                Kill(strForm)
            Catch ex2 As Exception
            End Try
            Try
                File.Delete(strForm)
            Catch ex2 As Exception
            End Try
            Try
                FileCopy(Fenimg.FileName, strForm)
            Catch ex As Exception
                Try
                    FileCopy(Fenimg.FileName, strForm)
                Catch ex2 As Exception

                End Try

            End Try
        End If
        Fenimg.Dispose()

        Return st
    End Function
    'Renvoie juste le nom du fichier
    Function nomFichier(ByVal nomcomplet As String) As String
        If Dir(nomcomplet) <> "" Then
            Dim ls() As String
            ' Keeps the text after the last backslash or slash, e.g. "C:\img\a.jpg" or "/img/a.jpg"
            ' gives "a.jpg".
            ls = Split(Replace(nomcomplet, "/", "\"), "\", -1, CompareMethod.Text)
            Return ls(UBound(ls))
        Else
            MsgBox("Le fichier n'existe pas : " + nomcomplet)
            Return ""
        End If

    End Function
    ''' <summary>
    ''' Case-insensitive match anywhere in the name, not only at the end. Nothing gives False.
    ''' </summary>
    Function isImage(ByVal s As String) As Boolean
        If s Is Nothing Then s = ""
        s = s.ToLower
        If s.IndexOf(".jpg") <> -1 Then Return True
        If s.IndexOf(".png") <> -1 Then Return True
        If s.IndexOf(".gif") <> -1 Then Return True
        If s.IndexOf(".jpeg") <> -1 Then Return True

        Return False

    End Function
  
End Module
