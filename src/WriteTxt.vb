' Sets up a shared CNC_PAD data folder under the all-users profile and offers text read, write and
' copy helpers. CreatePathUser builds CNC_PAD with its dataparams, plugins, Temp and RenderHTML
' subfolders, and InitialisePathUser calls it first, then publishes the folder in UserFolder. The
' write helper tries several methods in turn and reports success as a Boolean. The read helper
' returns an empty string on failure instead. The copy helpers swallow their errors.
Imports System.IO


Module WriteTxt

    Public UserFolder As String
    Public MODE_DEMO As Boolean = True
    Sub InitialisePathUser()
        ' Creating the folders first means the existence check below normally succeeds. If the
        ' check fails, UserFolder keeps its earlier value.
        CreatePathUser()
        Dim isuserOK As Boolean
        isuserOK = False
        'exemple : "c:\users\docs\cnc_pad" sous Vista 32 ou 64 bits
        Try
            Dim global_path As String
            global_path = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
            global_path = global_path + "\CNC_PAD"
            Dim io As Boolean
            io = System.IO.Directory.Exists(global_path)
            If (io) Then
                UserFolder = global_path
                isuserOK = True
            End If

        Catch ex As Exception
            ' Only an exception while building the path clears UserFolder.
            UserFolder = ""
        End Try
        If (isuserOK) Then Return
    End Sub
    Sub CreatePathUser()
        Dim str As String
        Dim personal As String
        Dim user As String
        str = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
        user = str.ToString
        ' CNC_PAD itself is only created when the profile folder exists. The subfolders below skip
        ' this check, and CreateDirectory also creates any missing parents.
        If (System.IO.Directory.Exists(user)) Then
            user = user + "\CNC_PAD"
            If (Directory.Exists(user) = False) Then
                Directory.CreateDirectory(user)
            End If
        End If
        ' This is the same path as user, built again from the raw variable.
        personal = str.ToString + "\CNC_PAD"
    
        Dim DataParams As String
        Dim Plugins As String
        Dim RenderHTML As String
        Dim Temp As String

        DataParams = personal + "\dataparams"
        If (Directory.Exists(DataParams) = False) Then
            Directory.CreateDirectory(DataParams)
        End If
        Plugins = personal + "\plugins"
        If (Directory.Exists(Plugins) = False) Then
            Directory.CreateDirectory(Plugins)

        End If
        Temp = personal + "\Temp"
        If (Directory.Exists(Temp) = False) Then
            Directory.CreateDirectory(Temp)
        End If
        RenderHTML = personal + "\RenderHTML"
        If (Directory.Exists(RenderHTML) = False) Then
            Directory.CreateDirectory(RenderHTML)
        End If
    
    End Sub
    'sFile->nom fichier  et texte -> texte  a ecrire 
    Function WriteTexte(ByVal sFile As String, ByVal texte As String) As Boolean
        Dim reussite As Boolean
        reussite = False
        Try
            ' The False argument overwrites any existing content rather than appending.
            My.Computer.FileSystem.WriteAllText(sFile, texte, False)
            reussite = True
        Catch ex As Exception

        End Try
        If (reussite) Then Return True
        ' if reussite is true then function is terminate and result is true
        Try
            ' The fixed file number 1 must be free; the catch closes it so a failed attempt does
            ' not keep it open.
            FileOpen(1, sFile, OpenMode.Output)
            PrintLine(1, texte)
            FileClose(1)
            reussite = True
        Catch ex As Exception
            FileClose(1)
        End Try
        ' if reussite=false -> try a other method
        Try
            ' This runs whenever the first attempt failed, even after the second succeeded.
            ' File.Create truncates the file again and writes the text as UTF-8 bytes.
            Using fs As System.IO.FileStream = System.IO.File.Create(sFile)
                Dim info As Byte() = (New System.Text.UTF8Encoding(True)).GetBytes(texte)
                fs.Write(info, 0, info.Length)
            End Using
            reussite = True
        Catch ex As Exception

        End Try
        ' test if file is write
        If (reussite) Then Return True
        Return reussite
    End Function
  
  
    ''' <summary>
    ''' For each entry, the base path and backslashes are stripped to get the name; for example,
    ''' base "C:\a" and entry "C:\a\x.png" give "x.png". Up chooses replace (True) or
    ''' skip-if-present (False).
    ''' </summary>
    Private Sub CopieRepertoire(ByVal FolderBase As String, ByVal FolderDest As String, Optional ByVal Up As Boolean = False)
        Dim b As String
        Dim bb As String
        b = FolderBase
        Try
            Dim files() As String
            files = IO.Directory.GetFileSystemEntries(b)
            Dim file As String
            For Each file In files
                bb = Mid(file, Len(b) + 1)
                bb = Replace(bb, "\", "")
                'test if rep. or file
                If (System.IO.File.Exists(file) And (bb.IndexOf(".xml") <> -1 Or bb.IndexOf(".html") <> -1 Or bb.IndexOf(".png") <> -1 Or bb.IndexOf(".jpg") <> -1)) Then
                    If (Up) Then
                        CopieFileExecuteUp(file, FolderDest + "\" + bb) 'copy content of rep.
                    Else
                        CopieFileExecute(file, FolderDest + "\" + bb) 'copy content of rep.
                    End If

                End If
            Next file
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CopieFileExecute(ByVal FileBase As String, ByVal FileDest As String)
        Try
            ' An existing destination is left untouched.
            If (Not System.IO.File.Exists(FileDest)) Then
                FileCopy(FileBase, FileDest)
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub CopieFileExecuteUp(ByVal FileBase As String, ByVal FileDest As String)
        Try
            If (System.IO.File.Exists(FileDest)) Then
                ' Deleting first lets the copy replace an older file.
                System.IO.File.Delete(FileDest)
            End If
            If (Not System.IO.File.Exists(FileDest)) Then
                FileCopy(FileBase, FileDest)

            End If

        Catch ex As Exception

        End Try
    End Sub
  
    Public LangageApplication As String
    Public MinLangage As String

    ''' <summary>
    ''' Any read error yields "", so a missing file and an empty file look the same to callers.
    ''' </summary>
    Function LireTexte(ByVal FilePath As String) As String
        Dim stemp As String
        stemp = ""
        Try
            stemp = My.Computer.FileSystem.ReadAllText(FilePath)
        Catch ex As Exception
            stemp = ""
        End Try
        Return stemp
    End Function

    Public Sub SauverTexte(ByVal FilePath As String, ByVal texte As String)

        Try
            My.Computer.FileSystem.WriteAllText(FilePath, texte, False)
        Catch ex As Exception
            ' Failure is reported to the user by a message box; callers get no status.
            MsgBox("Erreur : " + ex.Message)

        End Try
    End Sub
 
End Module
