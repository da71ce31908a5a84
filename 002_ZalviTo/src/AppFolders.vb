Imports System.IO
Public Module AppFolders

    Private AppRootFolderName As String = ""
    Private AppConfigFolderName As String = ""
    Private AppHelpFolderName As String = ""
    Private AppLangFolderName As String = ""
    Private UserAutosaveFolderName As String = ""
    Private UserTempFolderName As String = ""
    Private UserConfigFolderName As String = ""

    Public ReadOnly Property AppRoot As String
        Get
            Return AppRootFolderName
        End Get
    End Property

    Public ReadOnly Property AppConfig As String
        Get
            Return AppConfigFolderName
        End Get
    End Property

    Public ReadOnly Property AppHelp As String
        Get
            Return AppHelpFolderName
        End Get
    End Property

    Public ReadOnly Property AppLang As String
        Get
            Return AppLangFolderName
        End Get
    End Property

    Public ReadOnly Property UserAutosave As String
        Get
            Return UserAutosaveFolderName
        End Get
    End Property

    Public ReadOnly Property UserTemp As String
        Get
            Return UserTempFolderName
        End Get
    End Property

    Public ReadOnly Property UserConfig As String
        Get
            Return UserConfigFolderName
        End Get
    End Property


    ''' <summary>
    ''' Module constructor: runs once before any member is first used, so every path is filled
    ''' before it is read. Folder creation errors are ignored here, so a listed folder may still be
    ''' missing.
    ''' </summary>
    Sub New()
        ''Set full pathfolder for application data and user data 
        ''Prepare directory structure creating missing folders
        ''

        ''Application root folder content
        AppRootFolderName = My.Application.Info.DirectoryPath & "\"

        ''Application config folder in root folder
        AppConfigFolderName = My.Application.Info.DirectoryPath & "\config\"
        FolderCheckExistOrCreate(AppConfigFolderName)

        ''Application help folder in root folder
        AppHelpFolderName = My.Application.Info.DirectoryPath & "\help\"
        FolderCheckExistOrCreate(AppHelpFolderName)

        ''Application language folder in root folder
        AppLangFolderName = My.Application.Info.DirectoryPath & "\lang\"
        FolderCheckExistOrCreate(AppLangFolderName)

        ''Directory AppData/Local... root forLocal user's Data 
        Dim localAppDataFolder As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        ''Directory AppData/Local... Company sub folder
        Dim localAppDataSubFolder = "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.ProductName

        ''Autosave folder
        UserAutosaveFolderName = localAppDataFolder & localAppDataSubFolder & "\autosave\"
        ' CreateDirectory also builds missing parents, so the company and product folders appear
        ' with the first call.
        FolderCheckExistOrCreate(UserAutosaveFolderName)

        ''Temp folder
        UserTempFolderName = localAppDataFolder & localAppDataSubFolder & "\temp\"
        FolderCheckExistOrCreate(UserTempFolderName)

        ''Config data saved by this application
        UserConfigFolderName = localAppDataFolder & localAppDataSubFolder & "\user\"
        FolderCheckExistOrCreate(UserConfigFolderName)

        ' Runs at every startup, so nothing in the temp folder survives a restart.
        TempFolderClean()
        AutosaveFolderClean(60)
    End Sub

    Public Sub TempFolderClean()
        ''Clean temporary folder
        ''
        If Directory.Exists(UserTempFolderName) = False Then
            Exit Sub
        End If

        ' The first failing delete ends the sweep without notice, and the remaining items stay.
        Try
            'Delete all file
            Dim files = IO.Directory.GetFiles(UserTempFolderName)
            For Each filePath In files
                File.Delete(filePath)
            Next
            Dim folders = IO.Directory.GetDirectories(UserTempFolderName)
            For Each folderPath In folders
                IO.Directory.Delete(folderPath, True)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Public Function AutosaveFolderClean(Optional preserveFileNewestThanDays As Integer = 60) As Boolean
        ''Clean autosave folder removing files older thanpreserveFileNewestThanDays
        ''
        AutosaveFolderClean = False
        ' Example: with 60, items created more than 60 days before now are removed; with 0,
        ' anything created before now goes.
        Dim dtPreserve As Date = Now.AddDays(-preserveFileNewestThanDays)
        If Directory.Exists(UserAutosaveFolderName) = False Then
            Exit Function
        End If

        Try
            'Check all file
            Dim files = IO.Directory.GetFiles(UserAutosaveFolderName)
            For Each filePath In files
                Dim info As New FileInfo(filePath)
                ' Creation time is compared, not last write, so an old file that was rewritten
                ' recently is still deleted.
                If info.CreationTime < dtPreserve Then
                    File.Delete(filePath)
                End If
            Next

            Dim folders = IO.Directory.GetDirectories(UserAutosaveFolderName)
            For Each folder In folders
                Dim info As New DirectoryInfo(folder)
                ' A subfolder is judged only by its own creation time and is then deleted with all
                ' its content, however new.
                If info.CreationTime < dtPreserve Then
                    IO.Directory.Delete(folder, True)
                End If
            Next
            ' True only if every item was checked without an exception.
            AutosaveFolderClean = True

        Catch ex As Exception

        End Try

    End Function

    Public Function FolderCheckExistOrCreate(folderName As String) As Boolean
        ''Accessory tools for extension of "Directory" methods
        ''Check or create a folder with minimal try cath
        FolderCheckExistOrCreate = False
        Try
            If Not Directory.Exists(folderName) Then
                ' Return value is True when the folder already exists or was created, and False on
                ' any error.
                Directory.CreateDirectory(folderName)
            End If

            FolderCheckExistOrCreate = True
        Catch ex As Exception

        End Try
    End Function

    Public Function FoldersCopyContent(sourceFolder As String, destnationFolder As String) As Boolean
        ''Accessory tools for extension of "Directory" methods
        ''Copy only files contentedof a folder in another folder
        FoldersCopyContent = False
        If Not Directory.Exists(sourceFolder) Then
            Exit Function
        End If

        Try
            Dim destinationFile As String
            For Each filePath In Directory.GetFiles(sourceFolder)
                ' The destination path is joined directly, so it must end with a backslash.
                ' Existing files are overwritten and subfolders are not copied.
                destinationFile = destnationFolder & Path.GetFileName(filePath)
                File.Copy(filePath, destinationFile, True)

            Next

            FoldersCopyContent = True
        Catch ex As Exception

        End Try
    End Function

    Public Function FolderRemove(folderName As String) As Boolean
        ''Accessory tools for extension of "Directory" methods
        ''folder removing
        '' 
        FolderRemove = False

        If Directory.Exists(folderName) = False Then
            Exit Function
        End If

        Try
            ' Deletes recursively; False if the folder is absent or the delete fails.
            Directory.Delete(folderName, True)
            FolderRemove = True

        Catch ex As Exception

        End Try
    End Function

    Public Function FolderClean(folderName As String) As Boolean
        ''Accessory tools for extension of "Directory" methods
        ''Delete files and directories content inside a folder
        FolderClean = False
        If Directory.Exists(folderName) = False Then
            Exit Function
        End If

        Try
            'Delete all file
            Dim files = IO.Directory.GetFiles(folderName)
            For Each filePath In files
                File.Delete(filePath)
            Next
            Dim folders = IO.Directory.GetDirectories(folderName)
            For Each folderPath In folders
                IO.Directory.Delete(folderPath, True)
            Next

            FolderClean = True
        Catch ex As Exception

        End Try
    End Function


End Module
