Option Compare Text
Imports System.IO
Imports ZalviTo.Lib
Imports System.Text
''' <summary>
''' Holds one open document. Its data lives in WorkingDataSet, and a working copy sits in a
''' per-document temporary folder. Saving zips that folder back into the document file. The usual
''' order is ComposeNewDocument or OpenExistingDocument, then edits, then Save, SaveAs or AutoSave,
''' and FinalizeDocument last to drop the lock file and the temporary folder.
''' </summary>
Public Class Vm3_Document

    ''' <summary>
    ''' This is the single dataset that every member reads and writes. It is declared before the two
    ''' controllers because field initializers run in declaration order, so they receive this
    ''' instance rather than Nothing.
    ''' </summary>
    Public WorkingDataSet As New [Lib].DocumentModel

#Region "Classi Funzionali"

    ''' <summary>
    ''' Both controllers get the same WorkingDataSet, so the links they build and the rows edited
    ''' here are one and the same data.
    ''' </summary>
    Public CeDirController As New CeDirectivesController(WorkingDataSet)
    Public HsNormsController As New HsNormsController(WorkingDataSet)

#End Region

#Region "Vm3DocOptions"

    ''' <summary>
    ''' Path of the document file. An empty value means the document has never been saved or opened,
    ''' which is what IsNew tests.
    ''' </summary>
    Private _SavedDocFullFileName As String

    ''' <summary>
    ''' SetFilesAndFoldersNames rebuilds this layout. _TmpRoot is a fresh numbered folder under the
    ''' user temp folder, and _TmpFolder is that root plus the short file name. _TmpFolderImg is its
    ''' img subfolder, and _TmpFullFileName is the DocumentContents.xml inside _TmpFolder.
    ''' </summary>
    Private _TmpRoot As String
    Private _TmpFolder As String
    Private _TmpFolderImg As String
    Private _TmpFullFileName As String
    ''' <summary>
    ''' Only HasBeenModified reads this, and a True value reports a change without comparing
    ''' anything.
    ''' </summary>
    Private _isNew As Boolean

#Region "Property document"

    ''' <summary>
    ''' Cache behind Vm3DocOptions. Writing this field directly changes no row in DocVerOptions,
    ''' unlike the property setter.
    ''' </summary>
    Public _Vm3DocOptions As Vm3_DocOptions


#End Region

#Region "Property helper"

    ''' <summary>
    ''' Looks up a DocVerOptions row by name. A missing row yields an empty string, which the enum
    ''' parsing in GetVm3DocOptions rejects.
    ''' </summary>
    Private Function GetVm3DocOption(optName As String) As String
        Dim rowOption = WorkingDataSet.DocVerOptions.FindByDVO_Name(optName)
        If IsNothing(rowOption) Then Return ""
        Return rowOption.DVO_Value
    End Function

    ''' <summary>
    ''' Upsert: adds a name/value row when none exists and otherwise overwrites the value, so each
    ''' option name keeps at most one row through this method.
    ''' </summary>
    Private Sub SetVm3DocOption(optName As String, optValue As String)
        Dim rowOption = WorkingDataSet.DocVerOptions.FindByDVO_Name(optName)
        If IsNothing(rowOption) Then
            rowOption = WorkingDataSet.DocVerOptions.NewDocVerOptionsRow
            rowOption.DVO_Name = optName
            rowOption.DVO_Value = optValue
            WorkingDataSet.DocVerOptions.AddDocVerOptionsRow(rowOption)
        Else
            rowOption.DVO_Value = optValue
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The options are built lazily from the dataset on first read. Setting the property both
    ''' caches the object and writes every option back to DocVerOptions.
    ''' </summary>
    Public Property Vm3DocOptions As Vm3_DocOptions
        Get
            If IsNothing(_Vm3DocOptions) Then GetVm3DocOptions()
            Return _Vm3DocOptions
        End Get
        Set(value As Vm3_DocOptions)
            SetVm3DocOptions(value)
        End Set
    End Property

    ''' <summary>
    ''' Enums are stored by name so that Enum.Parse can read them back. The five flags are stored
    ''' upper-cased as "TRUE" or "FALSE", the form GetVm3DocOptions compares against.
    ''' </summary>
    Private Sub SetVm3DocOptions(value As Vm3_DocOptions)
        _Vm3DocOptions = value
        SetVm3DocOption("Vm3Opt_Language", value.Language)
        SetVm3DocOption("Vm3Opt_DirettivaMacchine", value.DirettivaMacchine.ToString)
        SetVm3DocOption("Vm3Opt_DM_A1p2", value.DM_A1p2.ToString.ToUpper)
        SetVm3DocOption("Vm3Opt_DM_A1p3", value.DM_A1p3.ToString.ToUpper)
        SetVm3DocOption("Vm3Opt_DM_A1p4", value.DM_A1p4.ToString.ToUpper)
        SetVm3DocOption("Vm3Opt_DM_A1p5", value.DM_A1p5.ToString.ToUpper)
        SetVm3DocOption("Vm3Opt_DM_A1p6", value.DM_A1p6.ToString.ToUpper)
        SetVm3DocOption("Vm3Opt_NormaEuropea", value.NormaEuropea.ToString)
        SetVm3DocOption("Vm3Opt_NormaEuropeaFile", value.NormaEuropeaFile.ToString)
        SetVm3DocOption("Vm3Opt_MatriceDiStima", value.MatriceDiStima.ToString)
        SetVm3DocOption("Vm3Opt_DocHeaders", value.DocHeaders.ToString)
        SetVm3DocOption("Vm3Opt_DocChapters", value.DocChapters.ToString)
        SetVm3DocOption("Vm3Opt_DocLists", value.DocLists.ToString)
        SetVm3DocOption("Vm3Opt_ChecksList", value.ChecksList.ToString)
    End Sub

    ''' <summary>
    ''' Rebuilds the cache from DocVerOptions. If any step fails, for example Enum.Parse on a
    ''' missing option (an empty string raises ArgumentException), every value already read is
    ''' discarded and a default Vm3_DocOptions is left.
    ''' </summary>
    Private Sub GetVm3DocOptions()
        _Vm3DocOptions = New Vm3_DocOptions
        With _Vm3DocOptions
            Try
                .Language = GetVm3DocOption("Vm3Opt_Language")
                .DirettivaMacchine = [Enum].Parse(GetType(Vm3_DocOptions.DM_Ver), GetVm3DocOption("Vm3Opt_DirettivaMacchine"))
                ' A missing flag reads as an empty string, which is not "TRUE", so it becomes
                ' False instead of failing.
                .DM_A1p2 = GetVm3DocOption("Vm3Opt_DM_A1p2").ToUpper = "TRUE"
                .DM_A1p3 = GetVm3DocOption("Vm3Opt_DM_A1p3").ToUpper = "TRUE"
                .DM_A1p4 = GetVm3DocOption("Vm3Opt_DM_A1p4").ToUpper = "TRUE"
                .DM_A1p5 = GetVm3DocOption("Vm3Opt_DM_A1p5").ToUpper = "TRUE"
                .DM_A1p6 = GetVm3DocOption("Vm3Opt_DM_A1p6").ToUpper = "TRUE"
                .NormaEuropeaFile = GetVm3DocOption("Vm3Opt_NormaEuropeaFile")
                ' A recorded standards file wins over the stored enum. When a file name is present
                ' the norm is forced to en_File and Vm3Opt_NormaEuropea is not parsed at all.
                If String.IsNullOrEmpty(.NormaEuropeaFile) Then
                    .NormaEuropea = [Enum].Parse(GetType(Vm3_DocOptions.EN_Ver), GetVm3DocOption("Vm3Opt_NormaEuropea"))
                Else
                    .NormaEuropea = Vm3_DocOptions.EN_Ver.en_File
                End If

                .MatriceDiStima = [Enum].Parse(GetType(Vm3_DocOptions.TipoMatriceStima), GetVm3DocOption("Vm3Opt_MatriceDiStima"))
                .DocHeaders = [Enum].Parse(GetType(Vm3_DocOptions.DocListType), GetVm3DocOption("Vm3Opt_DocHeaders"))
                .DocChapters = [Enum].Parse(GetType(Vm3_DocOptions.DocListType), GetVm3DocOption("Vm3Opt_DocChapters"))
                .DocLists = [Enum].Parse(GetType(Vm3_DocOptions.DocListType), GetVm3DocOption("Vm3Opt_DocLists"))
                .ChecksList = [Enum].Parse(GetType(Vm3_DocOptions.DocListType), GetVm3DocOption("Vm3Opt_ChecksList"))
            Catch ex As Exception
                ' The fallback object replaces the partly filled one, so callers never see a mix
                ' of loaded and default values.
                _Vm3DocOptions = New Vm3_DocOptions
            End Try
        End With
    End Sub

    '-------------------------------------------------------------------------------------------------

    Public Function IsEmptyDocumentTitle(codice As String) As Boolean
        ' True both when no title row exists for the code and when its content is empty, because
        ' Item returns String.Empty for a missing row.
        Return String.IsNullOrEmpty(Item(codice))
    End Function

    ''' <summary>
    ''' Default property over DocumentTitles keyed by DT_Ref. Reading a missing code gives
    ''' String.Empty without adding a row. Assigning adds the row on first use and overwrites it
    ''' afterwards.
    ''' </summary>
    Default Public Property Item(codice As String) As String
        Get
            Dim rowTitle = WorkingDataSet.DocumentTitles.FindByDT_Ref(codice)
            If IsNothing(rowTitle) Then
                Return String.Empty
            Else
                Return rowTitle.DT_Content
            End If
        End Get
        Set(value As String)
            Dim rowTitle = WorkingDataSet.DocumentTitles.FindByDT_Ref(codice)
            If IsNothing(rowTitle) Then
                rowTitle = WorkingDataSet.DocumentTitles.NewDocumentTitlesRow
                rowTitle.DT_Ref = codice
                rowTitle.DT_Content = value
                WorkingDataSet.DocumentTitles.AddDocumentTitlesRow(rowTitle)
            Else
                rowTitle.DT_Content = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Based only on the saved file name. A document stays new until SetFilesAndFoldersNames runs
    ''' with a real path, as it does in OpenExistingDocument and SaveAs.
    ''' </summary>
    Public ReadOnly Property IsNew() As Boolean
        Get
            Return String.IsNullOrEmpty(_SavedDocFullFileName)
        End Get
    End Property

    ''' <summary>
    ''' Compares the live dataset with DocumentContents.xml in the working folder, which holds the
    ''' state after the last compose, open or save. AutoSave puts that file back afterwards, so an
    ''' autosave does not count as a save here.
    ''' </summary>
    Public ReadOnly Property HasBeenModified() As Boolean
        Get
            If _isNew Then
                Return True
            Else
                Try
                    Dim savedDataSet As DataSet
                    savedDataSet = New DocumentModel
                    ' Constraints are turned off on the fresh copy so its rows load regardless of
                    ' order or missing parents, the same way OpenExistingDocument reads this file.
                    savedDataSet.EnforceConstraints = False
                    savedDataSet.ReadXml(_TmpFullFileName)
                    Return Not DatasetAnalizer.DataSetsAreEqual(savedDataSet, WorkingDataSet)
                Catch ex As Exception
                    ' An unreadable or missing working file is reported as modified, so callers
                    ' lean toward offering to save.
                    Return True
                End Try
            End If
        End Get
    End Property

    Public ReadOnly Property SavedDocShortFileName() As String
        Get
            Return _SavedDocShortFileName
        End Get
    End Property

    Public ReadOnly Property SavedDocFullFileName() As String
        Get
            Return _SavedDocFullFileName
        End Get
    End Property

    Public ReadOnly Property TmpImgFolderName() As String
        Get
            Return _TmpFolderImg
        End Get
    End Property

    ''' <summary>
    ''' Limits deletions to the image folder. Both paths are made absolute, which resolves ".."
    ''' segments, and the base gets a trailing separator so a sibling such as "img2" does not match
    ''' "img". For example, with base "...\img\" the path "...\img\a.jpg" is accepted, while
    ''' "...\img\..\DocumentContents.xml" is rejected. The base folder itself is also rejected,
    ''' because the name must be strictly longer than the base.
    ''' </summary>
    Private Function IsInsideTmpImgFolder(fileName As String) As Boolean
        Dim baseFolder As String = Path.GetFullPath(TmpImgFolderName())
        If Not baseFolder.EndsWith(Path.DirectorySeparatorChar.ToString()) Then baseFolder &= Path.DirectorySeparatorChar
        Dim fullName As String = Path.GetFullPath(fileName)
        Return fullName.StartsWith(baseFolder, StringComparison.OrdinalIgnoreCase) AndAlso fullName.Length > baseFolder.Length
    End Function

    ''' <summary>
    ''' Used in error texts, as the temp subfolder name and as the autosave name prefix. It is
    ''' "NewDocument" when there is no file.
    ''' </summary>
    Private _SavedDocShortFileName As String  'AI FINI DELLA VISUALIZZAZIONE DI ERRORI
    ''' <summary>
    ''' Recomputes every temporary path and always takes a new numbered root, so a second call never
    ''' reuses the earlier working folder. For example, "Press.vm3" gives _TmpFolder = root &amp;
    ''' "Press\", with "img\" and "DocumentContents.xml" inside it.
    ''' </summary>
    Private Sub SetFilesAndFoldersNames(Optional fileName As String = "")
        _SavedDocFullFileName = fileName
        If String.IsNullOrEmpty(fileName) Then
            _SavedDocShortFileName = "NewDocument"
        Else
            _SavedDocShortFileName = Path.GetFileNameWithoutExtension(fileName)
        End If
        _TmpRoot = GetNewTempRoot()
        _TmpFolder = _TmpRoot & _SavedDocShortFileName & "\"
        _TmpFolderImg = _TmpFolder & "img\"
        _TmpFullFileName = _TmpFolder & "DocumentContents.xml"
    End Sub

    ''' <summary>
    ''' Probes UserTemp &amp; "0\", then "1\" and so on, and returns the first name that does not
    ''' exist yet. With 0 and 1 already present it returns UserTemp &amp; "2\". The folder is not
    ''' created here.
    ''' </summary>
    Private Function GetNewTempRoot() As String
        Dim tmpN As Integer = 0
        While (Directory.Exists(String.Format("{0}{1}\", AppFolders.UserTemp, tmpN)))
            tmpN = tmpN + 1
        End While
        Return String.Format("{0}{1}\", AppFolders.UserTemp, tmpN)
    End Function

    ''' <summary>
    ''' Makes sure a white 226 by 10 JPEG named NoImage.jpg exists in the image folder. An existing
    ''' file is left untouched.
    ''' </summary>
    Private Sub CreateNoImageIfNotExist()
        Dim filename As String = _TmpFolderImg & "NoImage.jpg"
        If Not File.Exists(filename) Then
            Dim bmp As New Bitmap(226, 10)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' Saved through a stream: the file name is joined with backslashes, which GDI+ doesn't map.
            Using fs As New FileStream(filename, FileMode.Create)
                bmp.Save(fs, Imaging.ImageFormat.Jpeg)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Builds a new document in a fixed order. Options go into the dataset first so they are part
    ''' of the written file. Then come the directives, the chosen standard, the estimation matrix,
    ''' the shared tables and the external layout files, each ReadXml merging into WorkingDataSet.
    ''' Any failure is shown through BugsController and becomes a False result instead of an
    ''' exception.
    ''' </summary>
    Private Function CreateNewTemporaryCopy(ByRef opt As Vm3_DocOptions) As Boolean
        SetVm3DocOptions(opt)
        Dim output As Boolean = False
        ' The working folder and its img subfolder are passed to
        ' AppFolders.FolderCheckExistOrCreate before anything is written into them.
        AppFolders.FolderCheckExistOrCreate(_TmpFolder)
        AppFolders.FolderCheckExistOrCreate(_TmpFolderImg)
        CreateNoImageIfNotExist()
        Try
            LoadCeDirectives(opt.Language)
            ' en_14121 comes from an embedded resource named after the enum and the language.
            ' Every other choice reads the XML file named in NormaEuropeaFile and passes it
            ' through XmlCrypto.Decrypt before loading.
            If opt.NormaEuropea = Vm3_DocOptions.EN_Ver.en_14121 Then
                ReadEmbeddedXml(String.Format("{0}_{1}.xml", opt.NormaEuropea.ToString, opt.Language))
            Else
                Try
                    Dim xmlSource As New Xml.XmlDocument
                    xmlSource.Load(opt.NormaEuropeaFile)
                    XmlCrypto.Decrypt(xmlSource)
                    WorkingDataSet.ReadXml(New Xml.XmlNodeReader(xmlSource))
                Catch ex As Exception
                    ' Any load, decrypt or read error becomes one message naming the file. The
                    ' outer Catch then reports it and the method returns False.
                    Throw New Exception(opt.NormaEuropeaFile & vbNewLine & "FILE CORRUPTED!")
                End Try
            End If
            ' em_custom is read from the application config folder. Any other matrix is an
            ' embedded resource named "<matrix>_<language>.xml".
            Select Case opt.MatriceDiStima
                Case Vm3_DocOptions.TipoMatriceStima.em_custom
                    ReadExternalXmlConfig(String.Format("application\em_custom_{0}.xml", opt.Language))
                Case Else
                    ReadEmbeddedXml(String.Format("{0}_{1}.xml", opt.MatriceDiStima.ToString, opt.Language))
            End Select
            ReadEmbeddedXml(String.Format("standards_{0}.xml", opt.Language))
            ReadEmbeddedXml(String.Format("titles_{0}.xml", opt.Language))
            ReadEmbeddedXml(String.Format("en_circuital_solutions_{0}.xml", opt.Language))
            ReadEmbeddedXml(String.Format("report_headers_{0}.xml", opt.Language))
            ReadEmbeddedXml(String.Format("ppe_{0}.xml", opt.Language))

            ' Layout files are external and named by list type and language. With DocHeaders set
            ' to X and language L, the file read is "doc\headers_X_L.xml" under
            ' AppFolders.AppConfig.
            ReadExternalXmlConfig(String.Format("doc\headers_{0}_{1}.xml", opt.DocHeaders.ToString, opt.Language))
            ReadExternalXmlConfig(String.Format("doc\chapters_{0}_{1}.xml", opt.DocChapters.ToString, opt.Language))
            ReadExternalXmlConfig(String.Format("doc\lists_{0}_{1}.xml", opt.DocLists.ToString, opt.Language))
            ReadExternalXmlConfig(String.Format("doc\checks_{0}_{1}.xml", opt.ChecksList.ToString, opt.Language))

            ' Writing the merged dataset here creates the baseline that HasBeenModified compares
            ' against.
            WorkingDataSet.WriteXml(_TmpFullFileName)
            output = True
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            output = False
        End Try
        Return output
    End Function

    ''' <summary>
    ''' Loads the text tables of four directives in the given language, then four
    ''' language-independent default-status tables after them.
    ''' </summary>
    Public Sub LoadCeDirectives(lang As String)
        ReadEmbeddedXml(String.Format("dir_2006_42_ce_{0}.xml", lang))
        ReadEmbeddedXml(String.Format("dir_2014_30_ce_{0}.xml", lang))
        ReadEmbeddedXml(String.Format("dir_2014_35_ce_{0}.xml", lang))
        ReadEmbeddedXml(String.Format("dir_2009_142_ce_{0}.xml", lang))
        ReadEmbeddedXml("dir_2006_42_ce_default_status.xml")
        ReadEmbeddedXml("dir_2014_30_ce_default_status.xml")
        ReadEmbeddedXml("dir_2014_35_ce_default_status.xml")
        ReadEmbeddedXml("dir_2009_142_ce_default_status.xml")
    End Sub

    ''' <summary>
    ''' Merges an embedded resource of the ZalviTo assembly into WorkingDataSet, so rows from
    ''' successive calls accumulate in the same tables.
    ''' </summary>
    Public Sub ReadEmbeddedXml(resourceXml As String)
        WorkingDataSet.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", resourceXml))
    End Sub

    ''' <summary>
    ''' The argument is a path relative to AppFolders.AppConfig and is appended to it without adding
    ''' a separator.
    ''' </summary>
    Public Sub ReadExternalXmlConfig(resourceXml As String)
        WorkingDataSet.ReadXml(AppFolders.AppConfig & resourceXml)
    End Sub

    ''' <summary>
    ''' Unpacks the document archive into _TmpRoot, makes sure the image folder exists and restores
    ''' the placeholder image. Errors become False, and the archive handle is closed in Finally in
    ''' either case.
    ''' </summary>
    Private Function ExtractTemporaryCopy() As Boolean
        Dim output As Boolean
        Dim zipper As ZipFile = Nothing
        Try
            zipper = New ZipFile(_SavedDocFullFileName)
            zipper.ExtractAll(_TmpRoot)
            If Not Directory.Exists(_TmpFolderImg) Then
                Directory.CreateDirectory(_TmpFolderImg)
            End If
            CreateNoImageIfNotExist()
            output = True
        Catch ex As Exception
            output = False
        Finally
            If Not IsNothing(zipper) Then
                zipper.Close()
            End If
        End Try
        Return output
    End Function

    ''' <summary>
    ''' Writes a new archive from every file under the working folder, each stored by its path
    ''' relative to _TmpFolder. For example, "...\Press\img\a.jpg" becomes "img\a.jpg".
    ''' </summary>
    Private Function CompactTemporaryCopy(nomeFile As String) As Boolean
        Dim output As Boolean = False
        Dim currentDir = Directory.GetCurrentDirectory()
        Try
            Dim vm3Zip As New ZipFile(nomeFile, 6, IO.FileMode.Create)
            ' The relative names are resolved against the current directory. It is switched to the
            ' working folder for the loop and restored in Finally, even on error.
            Directory.SetCurrentDirectory(_TmpFolder)
            Dim allFiles As String() = Directory.GetFiles(_TmpFolder, "*", SearchOption.AllDirectories)
            For Each currentFile As String In allFiles
                Dim relativeFileName As String = currentFile.Substring(_TmpFolder.Length)
                ' A name is added only when CheckFileExists returns -1 for it, so no name is added
                ' twice.
                If vm3Zip.CheckFileExists(relativeFileName) = -1 Then
                    vm3Zip.Add(relativeFileName)
                End If
            Next
            vm3Zip.Close()
            output = True
        Catch ex As Exception
            output = False
        Finally
            Directory.SetCurrentDirectory(currentDir)
        End Try
        Return output
    End Function

    ''' <summary>
    ''' Throws when AppFolders.FolderRemove reports failure, which stops SaveAs before it switches
    ''' to the new names.
    ''' </summary>
    Private Sub RemoveTemporaryCopy()
        If Not AppFolders.FolderRemove(_TmpRoot) Then Throw New Exception("Error removing temporary files!")
    End Sub

    ''' <summary>
    ''' Stamps the running app version, refreshes the working XML from the dataset, then zips the
    ''' working folder into fileName. As a result the working XML always matches what was last
    ''' archived.
    ''' </summary>
    Private Function _SaveAs(fileName As String) As Boolean
        WriteAppVersionOnDoc()
        WorkingDataSet.WriteXml(_TmpFullFileName)
        Return CompactTemporaryCopy(fileName)
    End Function

    ''' <summary>
    ''' The stamped version is stored with the document, and DocVersionGreaterThenAppVersion checks
    ''' it when the file is opened again.
    ''' </summary>
    Friend Sub WriteAppVersionOnDoc()
        Version_Major = My.Application.Info.Version.Major
        Version_Minor = My.Application.Info.Version.Minor
        Version_Build = My.Application.Info.Version.Build
        Version_Revision = My.Application.Info.Version.Revision
    End Sub

    ''' <summary>
    ''' Saves to another file without moving the save baseline. The working XML is copied aside,
    ''' _SaveAs overwrites it to build the archive, and then the copy is put back. The document
    ''' keeps its own file name, lock and working folder.
    ''' </summary>
    Private Function _AutoSaveAs(fileName As String) As Boolean
        Dim fileTemp As String = AppFolders.UserTemp & Path.GetRandomFileName()
        File.Copy(_TmpFullFileName, fileTemp)
        Dim res As Boolean = _SaveAs(fileName)
        ' Delete then Move returns the earlier working XML to its usual name, so HasBeenModified
        ' still compares against the last real save.
        File.Delete(_TmpFullFileName)
        File.Move(fileTemp, _TmpFullFileName)
        Return res
    End Function

    ''' <summary>
    ''' Always starts from an unnamed document with a fresh temporary root. The controllers link
    ''' directives and norms even when building the copy failed, so only the False result tells the
    ''' caller something went wrong.
    ''' </summary>
    Public Function ComposeNewDocument(ByRef opt As Vm3_DocOptions) As Boolean
        SetFilesAndFoldersNames()
        Dim res As Boolean = CreateNewTemporaryCopy(opt)
        CeDirController.LinkCeDirectives()
        HsNormsController.LinkHsNorms()
        Return res
    End Function

    ''' <summary>
    ''' Opening takes the lock file first. An existing lock means another session has the document
    ''' and raises AccessViolationException. A failure to write the lock raises a general exception.
    ''' </summary>
    Public Sub OpenExistingDocument(fullFileName As String)
        If IsFileLocked(fullFileName) Then
            Throw New AccessViolationException(MyDict.GetString("FILE-OPENED") & vbNewLine & fullFileName)
        End If
        If Not TryLockFile(fullFileName) Then
            Throw New Exception(MyDict.GetString("ERROR-LOCKING-FILE") & vbNewLine & fullFileName)
        End If
        SetFilesAndFoldersNames(fullFileName)
        If Not ExtractTemporaryCopy() Then Throw New Exception(MyDict.GetString("ERROR-LOADING-FILE"))

        Try
            ' Constraints stay off while the XML loads, the updater runs and the controllers link,
            ' and are turned back on last. A violation found at that point is caught below.
            WorkingDataSet.EnforceConstraints = False
            WorkingDataSet.ReadXml(_TmpFullFileName)
            GetVm3DocOptions()
            Vm3Updater.Instance.Update(Me)
            CeDirController.LinkCeDirectives()
            HsNormsController.LinkHsNorms()
            WorkingDataSet.EnforceConstraints = True
        Catch ex As Exception
            FinalizeDocument() 'ELIMINA IL FILE DI LOCK E CANCELLA LA DIRECTORY TEMPORANEA 
            ' The error text puts the per-table row errors from GetTablesWithErrors ahead of the
            ' original message.
            Throw New Exception(GetTablesWithErrors() & vbNewLine & ex.Message)
        End Try

        If DocVersionGreaterThenAppVersion() Then
            Dim msg = String.Format("{0}.{1}.{2}.{3} ",
                       Version_Major,
                       Version_Minor,
                       Version_Build,
                       Version_Revision)
            With My.Application.Info.Version
                msg &= String.Format("> {0}.{1}.{2}.{3}",
                            .Major,
                            .Minor,
                            .Build,
                            .Revision)
            End With
            Throw New ApplicationOutOfDateException(msg)
        End If

    End Sub

#End Region '.. prima parte

    ''' <summary>
    ''' The lock file sits next to the document as ".~lock.&lt;name&gt;#". For example, "Press.vm3"
    ''' gives "&lt;folder&gt;\.~lock.Press.vm3#", and an empty input gives an empty name.
    ''' </summary>
    Private Shared Function LockedFileName(fullFileName As String) As String
        Dim lockedFile As String = String.Empty
        If Not String.IsNullOrEmpty(fullFileName) Then
            Dim folderPath As String = Path.GetDirectoryName(fullFileName)
            Dim shortName As String = Path.GetFileName(fullFileName)
            lockedFile = String.Format("{0}\.~lock.{1}#", folderPath, shortName)
        End If
        Return lockedFile
    End Function

    ''' <summary>
    ''' A document counts as locked only when its lock file exists. An empty path reports False.
    ''' </summary>
    Private Function IsFileLocked(fullFileName As String) As Boolean
        Dim res As Boolean = False
        Dim lockFile As String = LockedFileName(fullFileName)
        If Not String.IsNullOrEmpty(lockFile) Then
            res = File.Exists(lockFile)
        End If
        Return res
    End Function

    ' blocca un file per modifiche
    Private Function TryLockFile(fullFileName As String) As Boolean
        ' Returns False both when the lock already exists and when writing it fails. The lock file
        ' holds the current time as text.
        Dim res As Boolean = False
        Dim lockFile As String = LockedFileName(fullFileName)
        If Not File.Exists(lockFile) Then
            Try
                Dim writer As New StreamWriter(lockFile, False)
                writer.Write(Now.ToString)
                writer.Close()
                res = True
            Catch ex As Exception
                res = False
            End Try
        End If
        Return res
    End Function

    ' elimina il file di blocco 
    Private Sub UnlockFile()
        ' Works from _SavedDocFullFileName, so it has to run before SetFilesAndFoldersNames
        ' replaces that path, as SaveAs does.
        Dim lockFile As String = LockedFileName(_SavedDocFullFileName)
        If Not String.IsNullOrEmpty(lockFile) Then
            If File.Exists(lockFile) Then File.Delete(lockFile)
        End If
    End Sub

#Region "... seconda parte ..."

    ''' <summary>
    ''' Save needs a file name. A new document has none, so it throws before writing anything and
    ''' callers must use SaveAs instead.
    ''' </summary>
    Public Sub Save()
        If IsNew Then Throw New Exception(MyDict.GetString("ERROR-SAVING-FILE"))
        If Not _SaveAs(_SavedDocFullFileName) Then Throw New Exception(String.Format(MyDict.GetString("ERROR-SAVING-FILE"), _SavedDocFullFileName))
    End Sub

    Public Sub SaveAs(fileName As String)
        ' On a failed write the document keeps its file, lock and working copy.
        If Not _SaveAs(fileName) Then Throw New Exception(String.Format(MyDict.GetString("ERROR-SAVING-FILE"), fileName))
        ' After the new archive is written, the old lock and working folder are released, the
        ' names are rebuilt for the new file, the archive just written is unpacked into a fresh
        ' root, and the new file is locked. The order matters because UnlockFile and
        ' RemoveTemporaryCopy still use the old names.
        UnlockFile()
        RemoveTemporaryCopy()
        SetFilesAndFoldersNames(fileName)
        ExtractTemporaryCopy()
        TryLockFile(fileName)
    End Sub

    ''' <summary>
    ''' The target is AutosaveFolder &amp; short name &amp; "_" &amp; a timestamp with six
    ''' fractional-second digits &amp; ".vm3", so repeated autosaves get distinct names.
    ''' </summary>
    Public Function AutoSave() As Boolean
        Dim fileName As String = String.Format("{0}{1}_{2:yyyyMMddHHmmssffffff}.vm3",
                                               AppOptions.AutosaveFolder,
                                               _SavedDocShortFileName,
                                               Now())
        Return _AutoSaveAs(fileName)
    End Function

    ''' <summary>
    ''' Called when the document is closed. The lock file goes first, then RemoveTemporaryCopy,
    ''' which throws if the folder cannot be removed.
    ''' </summary>
    Public Sub FinalizeDocument()
        UnlockFile()
        RemoveTemporaryCopy()
    End Sub

    ''' <summary>
    ''' Same upsert pattern as SetVm3DocOption, but on the DocumentOptions table. A missing option
    ''' reads as String.Empty without adding a row.
    ''' </summary>
    Private Property Options(ByVal optName As String) As String
        Get
            Dim rowOption = WorkingDataSet.DocumentOptions.FindByOPT_Name(optName)
            If IsNothing(rowOption) Then Return String.Empty
            Return rowOption.OPT_Value
        End Get
        Set(value As String)
            Dim rowOption = WorkingDataSet.DocumentOptions.FindByOPT_Name(optName)
            If IsNothing(rowOption) Then
                rowOption = WorkingDataSet.DocumentOptions.NewDocumentOptionsRow
                rowOption.OPT_Name = optName
                rowOption.OPT_Value = value
                WorkingDataSet.DocumentOptions.AddDocumentOptionsRow(rowOption)
            Else
                rowOption.OPT_Value = value
            End If
        End Set
    End Property

    Public Property Version_Major As Integer
        Get
            Dim res As Integer = 0
            If Not String.IsNullOrEmpty(Options("Version_Major")) Then
                Integer.TryParse(Options("Version_Major"), res)
            Else
                res = 0
            End If
            Return res
        End Get
        Set(value As Integer)
            ' The Integer is converted to text implicitly when it is assigned to the option.
            Options("Version_Major") = value
        End Set
    End Property

    Public Property Version_Minor As Integer
        Get
            Dim res As Integer = 0
            If Not String.IsNullOrEmpty(Options("Version_Minor")) Then
                Integer.TryParse(Options("Version_Minor"), res)
            Else
                res = 0
            End If
            Return res
        End Get
        Set(value As Integer)
            Options("Version_Minor") = value
        End Set
    End Property

    Public Property Version_Build As Integer
        Get
            Dim res As Integer = 0
            If Not String.IsNullOrEmpty(Options("Version_Build")) Then
                Integer.TryParse(Options("Version_Build"), res)
            Else
                res = 0
            End If
            Return res
        End Get
        Set(value As Integer)
            Options("Version_Build") = value
        End Set
    End Property

    Public Property Version_Revision As Integer
        Get
            Dim res As Integer = 0
            If Not String.IsNullOrEmpty(Options("Version_Revision")) Then
                Integer.TryParse(Options("Version_Revision"), res)
            Else
                res = 0
            End If
            Return res
        End Get
        Set(value As Integer)
            Options("Version_Revision") = value
        End Set
    End Property

    ''' <summary>
    ''' An empty value means the document makes no choice, so the application-wide AppOptions value
    ''' applies. Under Option Compare Text the comparison with "True" ignores case.
    ''' </summary>
    Public Property SpellCheck() As Boolean
        Get
            If String.IsNullOrEmpty(Options("SpellCheck")) Then
                Return AppOptions.SpellCheck
            Else
                Return (Options("SpellCheck") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("SpellCheck") = value.ToString
        End Set
    End Property

    Public Property Thesaurus() As Boolean
        Get
            If String.IsNullOrEmpty(Options("Thesaurus")) Then
                Return AppOptions.Thesaurus
            Else
                Return (Options("Thesaurus") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("Thesaurus") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Missing or unparsable text reads as 0.
    ''' </summary>
    Public Property CircuitalSolutionClassificationId() As Integer
        Get
            Dim res As Integer = 0
            If Not String.IsNullOrEmpty(Options("CircuitalSolutionClassificationId")) Then
                Integer.TryParse(Options("CircuitalSolutionClassificationId"), res)
            End If
            Return res
        End Get
        Set(value As Integer)         'Integer
            Options("CircuitalSolutionClassificationId") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' The document stores a "show" value while the fallback setting means "hide", hence the
    ''' negation of AppOptions.HideEsrDescription.
    ''' </summary>
    Public Property ShowEsrDescription() As Boolean
        Get
            If String.IsNullOrEmpty(Options("ShowEsrDescription")) Then
                Return Not AppOptions.HideEsrDescription
            Else
                Return (Options("ShowEsrDescription") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("ShowEsrDescription") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as ShowEsrDescription, falling back to the negation of
    ''' AppOptions.HideHsDescription.
    ''' </summary>
    Public Property ShowHSDescription() As Boolean
        Get
            If String.IsNullOrEmpty(Options("ShowHSDescription")) Then
                Return Not AppOptions.HideHsDescription
            Else
                Return (Options("ShowHSDescription") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("ShowHSDescription") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Falls back to the negation of AppOptions.HideRrmItemsInAnnex1 when the document has no
    ''' value.
    ''' </summary>
    Public Property ShowRrmInAnnex1() As Boolean
        Get
            If String.IsNullOrEmpty(Options("ShowRrmInAnnex1")) Then
                Return Not AppOptions.HideRrmItemsInAnnex1
            Else
                Return (Options("ShowRrmInAnnex1") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("ShowRrmInAnnex1") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True when the document has no value, with no application-wide setting behind it.
    ''' </summary>
    Public Property PrintBackgroundColors() As Boolean
        Get
            If String.IsNullOrEmpty(Options("PrintBackgroundColors")) Then
                Return True
            Else
                Return (Options("PrintBackgroundColors") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("PrintBackgroundColors") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False when the document has no value.
    ''' </summary>
    Public Property PrintA2RiskDescriptions() As Boolean
        Get
            If String.IsNullOrEmpty(Options("PrintA2RiskDescriptions")) Then
                Return False
            Else
                Return (Options("PrintA2RiskDescriptions") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("PrintA2RiskDescriptions") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Falls back to AppOptions.ReducedPrintForRR when the document has no value.
    ''' </summary>
    Public Property PrintA4ShortMode() As Boolean
        Get
            If String.IsNullOrEmpty(Options("PrintA4ShortMode")) Then
                Return AppOptions.ReducedPrintForRR
            Else
                Return (Options("PrintA4ShortMode") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("PrintA4ShortMode") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True when the document has no value.
    ''' </summary>
    Public Property PrintProgressiveHZIdsInA1andA2() As Boolean
        Get
            If String.IsNullOrEmpty(Options("PrintProgressiveHZIdsInA1andA2")) Then
                Return True
            Else
                Return (Options("PrintProgressiveHZIdsInA1andA2") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("PrintProgressiveHZIdsInA1andA2") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False when the document has no value.
    ''' </summary>
    Public Property PrintHZIdsInA2() As Boolean
        Get
            If String.IsNullOrEmpty(Options("PrintHZIdsInA2")) Then
                Return False
            Else
                Return (Options("PrintHZIdsInA2") = "True")
            End If
        End Get
        Set(value As Boolean)
            Options("PrintHZIdsInA2") = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Number style that accepts a sign, thousands separators and a decimal point. it_culture is
    ''' used by every REM setter, so values are written with a comma as the decimal separator.
    ''' </summary>
    Dim num_style As Globalization.NumberStyles = Globalization.NumberStyles.Number
    Dim it_culture As Globalization.CultureInfo = Globalization.CultureInfo.CreateSpecificCulture("it-IT")

    Public Property REM_MinValue() As Double
        Get
            Dim res As Double = 0.0
            If Not String.IsNullOrEmpty(Options("REM_MinValue")) Then
                Dim res_culture As Globalization.CultureInfo
                If Options("REM_Limit2").Contains(".") Then
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Else
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("it-IT")
                End If

                Double.TryParse(Options("REM_MinValue"), num_style, res_culture, res)
            End If
            Return res
        End Get
        Set(value As Double)
            Options("REM_MinValue") = value.ToString("N1", it_culture)
        End Set
    End Property

    Public Property REM_MaxValue() As Double
        Get
            Dim res As Double = 0.0
            If Not String.IsNullOrEmpty(Options("REM_MaxValue")) Then
                Dim res_culture As Globalization.CultureInfo
                If Options("REM_Limit2").Contains(".") Then
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Else
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("it-IT")
                End If

                Double.TryParse(Options("REM_MaxValue"), num_style, res_culture, res)
            End If
            Return res
        End Get
        Set(value As Double)
            Options("REM_MaxValue") = value.ToString("N1", it_culture)
        End Set
    End Property

    Public Property REM_Limit0() As Double
        Get
            Dim res As Double = 0.0
            If Not String.IsNullOrEmpty(Options("REM_Limit0")) Then
                Dim res_culture As Globalization.CultureInfo
                If Options("REM_Limit2").Contains(".") Then
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Else
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("it-IT")
                End If

                Double.TryParse(Options("REM_Limit0"), num_style, res_culture, res)
            End If
            Return res
        End Get
        Set(value As Double)
            Options("REM_Limit0") = value.ToString("N1", it_culture)
        End Set
    End Property

    Public Property REM_Limit1() As Double
        Get
            Dim res As Double = 0.0
            If Not String.IsNullOrEmpty(Options("REM_Limit1")) Then
                Dim res_culture As Globalization.CultureInfo
                If Options("REM_Limit2").Contains(".") Then
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Else
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("it-IT")
                End If

                Double.TryParse(Options("REM_Limit1"), num_style, res_culture, res)
            End If
            Return res
        End Get
        Set(value As Double)
            Options("REM_Limit1") = value.ToString("N1", it_culture)
        End Set
    End Property

    ''' <summary>
    ''' The reading culture is picked from the stored text: a dot selects en-US, anything else
    ''' selects it-IT. For example, the setter writes 3.5 as "3,5", which has no dot and parses back
    ''' as 3.5 under it-IT. Text that cannot be parsed leaves 0.
    ''' </summary>
    Public Property REM_Limit2() As Double
        Get
            Dim res As Double = 0.0
            If Not String.IsNullOrEmpty(Options("REM_Limit2")) Then
                Dim res_culture As Globalization.CultureInfo
                If Options("REM_Limit2").Contains(".") Then
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Else
                    res_culture = Globalization.CultureInfo.CreateSpecificCulture("it-IT")
                End If

                Double.TryParse(Options("REM_Limit2"), num_style, res_culture, res)
            End If
            Return res
        End Get
        Set(value As Double)
            ' "N1" rounds to one decimal, so 2.46 is stored as "2,5".
            Options("REM_Limit2") = value.ToString("N1", it_culture)
        End Set
    End Property

#End Region
#Region "Corrupted files test"
    ''' <summary>
    ''' Lists the tables that have row errors, with one " -&gt; " line per row error under "Table:
    ''' &lt;name&gt;". When any are found, the block is prefixed with the corruption header and
    ''' "Check tables: ". Otherwise the result is an empty string.
    ''' </summary>
    Friend Function GetTablesWithErrors() As String
        Dim output As New StringBuilder
        For Each dataT As System.Data.DataTable In WorkingDataSet.Tables
            If dataT.HasErrors Then
                output.AppendLine()
                output.Append("Table: ").AppendLine(dataT.TableName)
                For Each rowW As System.Data.DataRow In dataT.GetErrors
                    output.Append(" -> ").AppendLine(rowW.RowError)
                Next
            End If
        Next
        If output.Length > 0 Then
            output.Insert(0, "Check tables: ")
            output.Insert(0, "ERROR: Document structure corrupted!" & vbNewLine)
        End If
        Return output.ToString
    End Function
#End Region

    Public Function DocVersionLessThen(major As Integer, minor As Integer, build As Integer, revision As Integer) As Boolean

        If Me.Version_Major < major Then Return True
        If Me.Version_Major = major Then
            If Me.Version_Minor < minor Then Return True
        Else
            Return False
        End If
        If Me.Version_Minor = minor Then
            If Me.Version_Build < build Then Return True
        Else
            Return False
        End If
        If Me.Version_Build = build Then
            If Me.Version_Revision < revision Then Return True
        Else
            Return False
        End If

        Return False

    End Function

    ''' <summary>
    ''' Uses the same field-by-field order against the running application's version, so only a
    ''' strictly newer document returns True.
    ''' </summary>
    Public Function DocVersionGreaterThenAppVersion() As Boolean
        With My.Application.Info.Version
            If Me.Version_Major > .Major Then Return True
            If Me.Version_Major = .Major Then
                If Me.Version_Minor > .Minor Then Return True
            Else
                Return False
            End If
            If Me.Version_Minor = .Minor Then
                If Me.Version_Build > .Build Then Return True
            Else
                Return False
            End If
            If Me.Version_Build = .Build Then
                If Me.Version_Revision > .Revision Then Return True
            Else
                Return False
            End If

            Return False
        End With
    End Function


    ''' <summary>
    ''' The Evaluation methods rank these by a fixed list, not by numeric value. DaFare comes first,
    ''' then Presente, Alto and Basso, each as NonCoerente, Incompleta, OK, and finally NonPresente.
    ''' ERRORE is used for missing rows.
    ''' </summary>
    Public Enum EvaluationResult
        ERRORE = -1
        Pericolo_NonPresente = 0
        Pericolo_Presente_Valutazione_DaFare = 1
        Pericolo_Presente_Valutazione_NonCoerente = 2
        Pericolo_Presente_Valutazione_Incompleta = 3
        Pericolo_Presente_Valutazione_OK = 4
        Pericolo_Alto_Valutazione_NonCoerente = 5
        Pericolo_Alto_Valutazione_Incompleta = 6
        Pericolo_Alto_Valutazione_OK = 7
        Pericolo_Basso_Valutazione_NonCoerente = 8
        Pericolo_Basso_Valutazione_Incompleta = 9
        Pericolo_Basso_Valutazione_OK = 10
    End Enum

#Region "Evaluation"

    ''' <summary>
    ''' Looks the row up by id and hands it on. An unknown id gives Nothing, which becomes ERRORE.
    ''' </summary>
    Public Function EvaluationHT(htId As Integer) As EvaluationResult
        Dim row = WorkingDataSet.HazardsTypes.FindByHT_Id(htId)
        Return EvaluationHT(row)
    End Function


    ''' <summary>
    ''' Aggregates the origins of a hazard type by returning the first status found in a fixed
    ''' priority list, not the largest number. For example, origins with Basso_OK (10) and
    ''' Presente_OK (4) give Presente_OK. A type with no origins, or with only ERRORE results, gives
    ''' ERRORE.
    ''' </summary>
    Public Function EvaluationHT(htRow As DocumentModel.HazardsTypesRow) As EvaluationResult
        If IsNothing(htRow) Then Return EvaluationResult.ERRORE
        If htRow.GetHazardsOriginsRows.Length = 0 Then
            Return EvaluationResult.ERRORE
        End If
        Dim listStatus As New List(Of EvaluationResult)
        For Each hoRow In htRow.GetHazardsOriginsRows
            listStatus.Add(EvaluationHO(hoRow))
        Next
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_DaFare) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_DaFare
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_Incompleta) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_Incompleta
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_OK) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_OK
        If listStatus.IndexOf(EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente) >= 0 Then Return EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente
        If listStatus.IndexOf(EvaluationResult.Pericolo_Alto_Valutazione_Incompleta) >= 0 Then Return EvaluationResult.Pericolo_Alto_Valutazione_Incompleta
        If listStatus.IndexOf(EvaluationResult.Pericolo_Alto_Valutazione_OK) >= 0 Then Return EvaluationResult.Pericolo_Alto_Valutazione_OK
        If listStatus.IndexOf(EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente) >= 0 Then Return EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente
        If listStatus.IndexOf(EvaluationResult.Pericolo_Basso_Valutazione_Incompleta) >= 0 Then Return EvaluationResult.Pericolo_Basso_Valutazione_Incompleta
        If listStatus.IndexOf(EvaluationResult.Pericolo_Basso_Valutazione_OK) >= 0 Then Return EvaluationResult.Pericolo_Basso_Valutazione_OK
        If listStatus.IndexOf(EvaluationResult.Pericolo_NonPresente) >= 0 Then Return EvaluationResult.Pericolo_NonPresente
        Return EvaluationResult.ERRORE

    End Function

    ''' <summary>
    ''' Looks the row up by id and hands it on. An unknown id gives Nothing, which becomes ERRORE.
    ''' </summary>
    Public Function EvaluationHO(hoId As Integer) As EvaluationResult
        Dim row = WorkingDataSet.HazardsOrigins.FindByHO_Id(hoId)
        Return EvaluationHO(row)
    End Function

    ''' <summary>
    ''' An origin marked not present that has no hazards is NonPresente. An origin with no hazards
    ''' that is not so marked still needs evaluation, so it gets DaFare. Once hazards exist, DaFare
    ''' is never returned.
    ''' </summary>
    Public Function EvaluationHO(hoRow As DocumentModel.HazardsOriginsRow) As EvaluationResult
        If IsNothing(hoRow) Then Return EvaluationResult.ERRORE
        If (hoRow.HO_NotPresent) AndAlso (hoRow.GetHazardsRows().Length = 0) Then
            Return EvaluationResult.Pericolo_NonPresente
        End If

        If hoRow.GetHazardsRows().Length = 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_DaFare

        ' Evaluating writes to the row: an origin that has hazards loses its not-present flag.
        ' Calling this therefore changes WorkingDataSet and can make HasBeenModified return True.
        If hoRow.HO_NotPresent Then hoRow.HO_NotPresent = False

        Dim listStatus As New List(Of EvaluationResult)
        For Each hzRow In hoRow.GetHazardsRows
            listStatus.Add(EvaluationHZ(hzRow))
        Next
        ' Same priority as in EvaluationHT, minus DaFare, which EvaluationHZ never returns.
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_Incompleta) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_Incompleta
        If listStatus.IndexOf(EvaluationResult.Pericolo_Presente_Valutazione_OK) >= 0 Then Return EvaluationResult.Pericolo_Presente_Valutazione_OK
        If listStatus.IndexOf(EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente) >= 0 Then Return EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente
        If listStatus.IndexOf(EvaluationResult.Pericolo_Alto_Valutazione_Incompleta) >= 0 Then Return EvaluationResult.Pericolo_Alto_Valutazione_Incompleta
        If listStatus.IndexOf(EvaluationResult.Pericolo_Alto_Valutazione_OK) >= 0 Then Return EvaluationResult.Pericolo_Alto_Valutazione_OK
        If listStatus.IndexOf(EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente) >= 0 Then Return EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente
        If listStatus.IndexOf(EvaluationResult.Pericolo_Basso_Valutazione_Incompleta) >= 0 Then Return EvaluationResult.Pericolo_Basso_Valutazione_Incompleta
        If listStatus.IndexOf(EvaluationResult.Pericolo_Basso_Valutazione_OK) >= 0 Then Return EvaluationResult.Pericolo_Basso_Valutazione_OK
        If listStatus.IndexOf(EvaluationResult.Pericolo_NonPresente) >= 0 Then Return EvaluationResult.Pericolo_NonPresente
        Return EvaluationResult.ERRORE
    End Function

    ''' <summary>
    ''' Looks the row up by id and hands it on. An unknown id gives Nothing, which becomes ERRORE.
    ''' </summary>
    Public Function EvaluationHZ(hzId As Integer) As EvaluationResult

        Dim row = WorkingDataSet.Hazards.FindByHZ_Id(hzId)
        Return EvaluationHZ(row)

    End Function

    ''' <summary>
    ''' Classifies one hazard from its linked solutions and its risk values before and after, with
    ''' REM_Limit1 as the threshold between low and higher risk.
    ''' </summary>
    Public Function EvaluationHZ(hzRow As DocumentModel.HazardsRow) As EvaluationResult
        Dim hasSoluzioniEsrSr As Boolean = False
        Dim hasSoluzioniSrApplicabili As Boolean = False
        Dim hasSoluzioniCpmApplicabili As Boolean = False
        If IsNothing(hzRow) Then Return EvaluationResult.ERRORE
        ' Any linked reduction solution or complementary measure counts as having solutions. Each
        ' loop stops at the first linked item flagged as not completed, and that flag marks the
        ' evaluation incomplete.
        If hzRow.GetHZ_RRSRows.Length > 0 Then
            hasSoluzioniEsrSr = True
            For Each rrsHzRow In hzRow.GetHZ_RRSRows
                Dim rrsRow = WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rrsHzRow.RRS_IdRef)
                If Not rrsRow.IsRRS_NotCompletedNull Then
                    If rrsRow.RRS_NotCompleted Then
                        hasSoluzioniSrApplicabili = True
                        Exit For
                    End If
                End If
            Next
        End If
        If hzRow.GetHZ_CPMRows.Length > 0 Then
            hasSoluzioniEsrSr = True
            For Each cpmHzRow In hzRow.GetHZ_CPMRows
                Dim cpmRow = WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(cpmHzRow.CPM_IdRef)
                If Not cpmRow.IsCPM_NotCompletedNull Then
                    If CBool(cpmRow.CPM_NotCompleted) Then
                        hasSoluzioniSrApplicabili = True
                        Exit For
                    End If
                End If
            Next
        End If
        Dim hasRrm As Boolean = (hzRow.GetResidualRisksRows.Length > 0)

        ' An after-value at or below REM_Limit1 counts as low, and an incomplete result takes
        ' precedence over the coherence check. Coherent means solutions and a reduction go
        ' together. The Xor is True for solutions without a drop from before to after, or for a
        ' drop without solutions. For example, with limit 4, before 8, after 3 and one completed
        ' solution, True Xor True is False, so the result is Basso_OK. With before 3 and after 3,
        ' True Xor False gives NonCoerente.
        If hzRow.HZ_RemAfterValue <= REM_Limit1 Then
            If hasSoluzioniSrApplicabili Then Return EvaluationResult.Pericolo_Basso_Valutazione_Incompleta
            If (hasSoluzioniEsrSr) Xor (hzRow.HZ_RemAfterValue < hzRow.HZ_RemBeforeValue) Then Return EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente
            Return EvaluationResult.Pericolo_Basso_Valutazione_OK
        Else

            ' Above the limit, residual risk rows make the hazard Alto and their absence makes it
            ' Presente. Both branches apply the same incomplete and coherence checks.
            If hasRrm Then
                If hasSoluzioniSrApplicabili Then Return EvaluationResult.Pericolo_Alto_Valutazione_Incompleta
                If (hasSoluzioniEsrSr) Xor (hzRow.HZ_RemAfterValue < hzRow.HZ_RemBeforeValue) Then Return EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente
                Return EvaluationResult.Pericolo_Alto_Valutazione_OK

            Else
                If hasSoluzioniSrApplicabili Then Return EvaluationResult.Pericolo_Presente_Valutazione_Incompleta
                If (hasSoluzioniEsrSr) Xor (hzRow.HZ_RemAfterValue < hzRow.HZ_RemBeforeValue) Then Return EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente
                Return EvaluationResult.Pericolo_Presente_Valutazione_OK

            End If

        End If


    End Function

    ''' <summary>
    ''' Collects the harmonized standards referenced by any complementary measure or reduction
    ''' solution whose end of validity is before today, each listed once. A standard whose end date
    ''' is today is not listed yet, and one with no end date never is.
    ''' </summary>
    Public Function ElencoNormeArmonizzateScadute() As Dictionary(Of String, String)
        Dim output As New Dictionary(Of String, String)
        Dim hsRow As DocumentModel.HarmonizedStandardsRow

        ' The dictionary key is the standard id. ContainsKey with the link's reference matches it
        ' because the row was found by that same id.
        For Each cpmhsRow In Me.WorkingDataSet.CPM_HS
            hsRow = Me.WorkingDataSet.HarmonizedStandards.FindByHSId(cpmhsRow.HS_IdRef)
            If Not (hsRow Is Nothing) Then
                If Not hsRow.IsHSEndValidityDateTimeNull AndAlso Today.Date > hsRow.HSEndValidityDateTime Then
                    If Not output.ContainsKey(cpmhsRow.HS_IdRef) Then
                        output.Add(hsRow.HSId, hsRow.HSTitle)
                    End If
                End If
            End If
        Next

        ' Second pass, over the solution links. Standards already found through the measures are
        ' skipped.
        For Each rrshsRow In Me.WorkingDataSet.RRS_HS
            hsRow = Me.WorkingDataSet.HarmonizedStandards.FindByHSId(rrshsRow.HS_IdRef)
            If Not (hsRow Is Nothing) Then
                If Not hsRow.IsHSEndValidityDateTimeNull AndAlso Today.Date > hsRow.HSEndValidityDateTime Then
                    If Not output.ContainsKey(rrshsRow.HS_IdRef) Then
                        output.Add(hsRow.HSId, hsRow.HSTitle)
                    End If
                End If
            End If
        Next
        Return output
    End Function

#End Region


    ''' <summary>
    ''' Removal asks for confirmation only when the solution is still linked, showing the hazard
    ''' links and the ESR/SR links as separate counts, with No as the default button. An unknown id
    ''' does nothing.
    ''' </summary>
    Public Sub CheckAndRemoveRSS(rrsId As Integer)

        Dim rrsRow As DocumentModel.ReductionRiskSolutionsRow = WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rrsId)
        If (Not (rrsRow Is Nothing)) Then
            Dim countHZ As Integer = 0
            Dim countCPM_ESR As Integer = 0
            If Not (rrsRow.GetHZ_RRSRows Is Nothing) Then countHZ = rrsRow.GetHZ_RRSRows.Length
            If Not (rrsRow.GetRRS_ESRRows Is Nothing) Then countCPM_ESR += rrsRow.GetRRS_ESRRows.Length
            If Not (rrsRow.GetRRS_SRRows Is Nothing) Then countCPM_ESR += rrsRow.GetRRS_SRRows.Length

            If countHZ + countCPM_ESR > 0 Then

                If Not (MessageBox.Show(String.Format(MyDict.GetString("ConfirmRrsCpmRemove"), countHZ, countCPM_ESR),
                     MyDict.WARNING(), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                     MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then Exit Sub
            End If

            Dim imgFileName As String = String.Empty

            ' The image path is read while the row is still in its table. "NO-IMAGE" means there
            ' is no file to delete.
            If (Not rrsRow.IsRRS_ImageFileNameNull) AndAlso (rrsRow.RRS_ImageFileName <> "NO-IMAGE") Then
                imgFileName = TmpImgFolderName() & rrsRow.RRS_ImageFileName
            End If

            Try

                ' After the row is removed, the controller recomputes the ESR status and both
                ' refresh events fire so listeners update. The image file is deleted last, and
                ' only when its path resolves inside the image folder.
                WorkingDataSet.ReductionRiskSolutions.RemoveReductionRiskSolutionsRow(rrsRow)
                CeDirController.UpdateEsrStatusDown()
                RaiseEvent RefreshEsrStatus()
                RaiseEvent RefreshSrStatus()
                If Not String.IsNullOrEmpty(imgFileName) AndAlso IsInsideTmpImgFolder(imgFileName) Then
                    File.Delete(imgFileName)
                End If

                MessageBox.Show(MyDict.GetString("RecordRemoved!"))
            Catch ex As Exception
                ' Errors are shown rather than rethrown, so a failure after the removal leaves the
                ' row removed.
                BugsController.ShowNotification(ex)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same flow as CheckAndRemoveRSS, applied to complementary protective measures, including the
    ''' confirmation counts and the image clean-up.
    ''' </summary>
    Public Sub CheckAndRemoveCPM(cpmId As Integer)

        Dim cpmRow As DocumentModel.ComplementaryProtectiveMeasuresRow = WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(cpmId)
        If (Not (cpmRow Is Nothing)) Then
            Dim countHZ As Integer = 0
            Dim countCPM_ESR As Integer = 0
            If Not (cpmRow.GetHZ_CPMRows Is Nothing) Then countHZ = cpmRow.GetHZ_CPMRows.Length
            If Not (cpmRow.GetCPM_ESRRows Is Nothing) Then countCPM_ESR += cpmRow.GetCPM_ESRRows.Length
            If Not (cpmRow.GetCPM_SRRows Is Nothing) Then countCPM_ESR += cpmRow.GetCPM_SRRows.Length

            If countHZ + countCPM_ESR > 0 Then

                If Not (MessageBox.Show(String.Format(MyDict.GetString("ConfirmRrsCpmRemove"), countHZ, countCPM_ESR),
                     MyDict.WARNING(), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                     MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then Exit Sub

            End If

            Dim imgFileName As String = String.Empty

            If (Not cpmRow.IsCPM_ImageFileNameNull) AndAlso (cpmRow.CPM_ImageFileName <> "NO-IMAGE") Then
                imgFileName = TmpImgFolderName() & cpmRow.CPM_ImageFileName
            End If

            Try

                WorkingDataSet.ComplementaryProtectiveMeasures.RemoveComplementaryProtectiveMeasuresRow(cpmRow)

                CeDirController.UpdateEsrStatusDown()
                RaiseEvent RefreshEsrStatus()
                RaiseEvent RefreshSrStatus()
                If Not String.IsNullOrEmpty(imgFileName) AndAlso IsInsideTmpImgFolder(imgFileName) Then
                    File.Delete(imgFileName)
                End If

                MessageBox.Show(MyDict.GetString("RecordRemoved!"))
            Catch ex As Exception
                BugsController.ShowNotification(ex)
            End Try

        End If

    End Sub

#Region "Eventi in relazione alle direttive e agli esr"

    ''' <summary>
    ''' VB lets only the declaring class raise its events, so each event has a public RaiseEvent_
    ''' method that code outside this class can call to raise it.
    ''' </summary>
    Public Event ReloadEsrList()
    Public Sub RaiseEvent_ReloadEsrList()
        RaiseEvent ReloadEsrList()
    End Sub

    Public Event RefreshEsrStatus()
    Public Sub RaiseEvent_RefreshEsrStatus()
        RaiseEvent RefreshEsrStatus()
    End Sub

    Public Event ReloadSrList()
    Public Sub RaiseEvent_ReloadSrList()
        RaiseEvent ReloadSrList()
    End Sub

    Public Event RefreshSrStatus()
    Public Sub RaiseEvent_RefreshSrStatus()
        RaiseEvent RefreshSrStatus()
    End Sub

#End Region


End Class
