' Brings a loaded Vm3_Document's data set up to the current application format, in place. Update
' stores the document in the Doc field and runs each version-gated upgrade group in ascending
' threshold order. On every call it then refreshes the harmonized standards, reconciles image
' references with the temporary image folder, and stamps the application version unless the
' document is newer. The private steps reach the document only through Doc, so they work only
' while Update is running. Option Compare Text makes the = and <> string tests here
' case-insensitive, including Select Case labels.
Option Compare Text

#Region " Imports "

Imports NHunspell
Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

#End Region

Public Class Vm3Updater

#Region " Shared - Instance (Singleton Provider) "

    ''' <summary>
    ''' Single shared instance handed out by Instance; the private constructor leaves that method as
    ''' the only way to get one.
    ''' </summary>
    Private Shared _Instance As Vm3Updater

    ' - Private Methods -

    Private Sub UpDate_CheckMissingImages()
        With Doc.WorkingDataSet
            Dim goodImageNameList As New List(Of String)
            goodImageNameList.Add("NoImage.jpg")

            Dim imgFileName As String
            For Each row As ReductionRiskSolutionsRow In .ReductionRiskSolutions
                ' A marker stored as no-image or No-Image also equals NO-IMAGE here, so it is
                ' skipped rather than looked up as a file.
                If row.RRS_ImageFileName <> "NO-IMAGE" Then
                    ' The name is added before the existence check, so a missing file's name still
                    ' enters the keep list; with the file absent, that keeps nothing extra in the
                    ' folder.
                    goodImageNameList.Add(row.RRS_ImageFileName)
                    If ImageMissing(row.RRS_ImageFileName) Then
                        row.RRS_ImageFileName = "NO-IMAGE"
                    End If
                End If
            Next
            For Each row As ComplementaryProtectiveMeasuresRow In .ComplementaryProtectiveMeasures
                If row.CPM_ImageFileName <> "NO-IMAGE" Then
                    goodImageNameList.Add(row.CPM_ImageFileName)
                    If ImageMissing(row.CPM_ImageFileName) Then
                        row.CPM_ImageFileName = "NO-IMAGE"
                    End If
                End If
            Next
            For Each row As DangerousZonesRow In .DangerousZones
                If row.DZ_ImageFileName <> "NO-IMAGE" Then
                    goodImageNameList.Add(row.DZ_ImageFileName)
                    If ImageMissing(row.DZ_ImageFileName) Then
                        row.DZ_ImageFileName = "NO-IMAGE"
                    End If
                End If
            Next

            ' Directory.GetFiles throws if the folder does not exist, so it must be present when
            ' Update runs. Example: a folder holding a.jpg, b.png and NoImage.jpg, with only a.jpg
            ' referenced, loses b.png only.
            Dim tmpFiles() As String = IO.Directory.GetFiles(Doc.TmpImgFolderName)
            For Each file As String In tmpFiles
                imgFileName = IO.Path.GetFileName(file)
                ' Names are compared ignoring case, as the file system does for the
                ' existence check above. A file is kept if its name matches a stored name;
                ' every other file in the folder is deleted.
                If Not goodImageNameList.Exists(Function(n) String.Equals(n, imgFileName, StringComparison.OrdinalIgnoreCase)) Then
                    IO.File.Delete(file)
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' The name is joined to the temporary image folder path, so a bare file name is checked in
    ''' that folder; the result is True when no such file exists.
    ''' </summary>
    Private Function ImageMissing(imageName As String) As Boolean
        Return Not IO.File.Exists(IO.Path.Combine(Doc.TmpImgFolderName, imageName))
    End Function

    Private Sub UpDate_To_3_4_4_90()
    End Sub

    ''' <summary>
    ''' Creates the updater on the first call and returns the same object afterwards. Update sets
    ''' and clears its document each time, so one instance serves documents one after another.
    ''' </summary>
    Public Shared Function Instance() As Vm3Updater
        If _Instance Is Nothing Then
            _Instance = New Vm3Updater()
        End If
        Return _Instance
    End Function

    Private Sub New()
    End Sub

#End Region

    ''' <summary>
    ''' Document being upgraded: set at the start of Update and set back to Nothing at its normal
    ''' end. The upgrade steps read and change the document only through this field.
    ''' </summary>
    Private Doc As Vm3_Document

    ''' <summary>
    ''' Each guarded group runs only when the document's version falls below its threshold. The
    ''' groups are ordered by ascending threshold, so later groups see the results of earlier ones.
    ''' A document past every threshold skips all four groups but still gets the standards refresh,
    ''' the image check and the version stamp.
    ''' </summary>
    Public Sub Update(ByVal doc As Vm3_Document)
        Me.Doc = doc

        If doc.DocVersionLessThen(3, 2, 0, 0) Then
            UpDate_To_3_2_0_0()
        End If
        If doc.DocVersionLessThen(3, 3, 1, 52) Then
            UpDate_To_3_3_1_52()
        End If
        If doc.DocVersionLessThen(3, 3, 1, 53) Then
            UpDate_To_3_3_1_53()
        End If
        If doc.DocVersionLessThen(3, 3, 17, 69) Then
            UpDate_To_3_3_17_69()
        End If
        ' Runs whatever the document version, comparing the standards table with the embedded
        ' resource on every load. An ApplicationException from it ends Update before the image
        ' check and version stamp.
        UpDate_HarmonizedStandardsIfNecessary()
        UpDate_CheckMissingImages()
        ' The version is written only when the document is not newer than the running application,
        ' so a newer document keeps its stored version.
        If Not doc.DocVersionGreaterThenAppVersion() Then
            doc.WriteAppVersionOnDoc()
        End If

        ' Releases the document so the shared instance does not keep it between calls.
        Me.Doc = Nothing
    End Sub

    ''' <summary>
    ''' Confronts HarmonizedStandards table with updated resx file and proceeds with update if necessary.
    ''' </summary>
    Private Sub UpDate_HarmonizedStandardsIfNecessary()
        ' Loads the embedded standards_<language>.xml into a separate DocumentModel and compares
        ' its HarmonizedStandards table with the document's; equal tables need nothing. If they
        ' differ and the document has more rows than the resource, the update stops with an
        ' exception. Otherwise the document's table is cleared and the resource is read into the
        ' working data set. Example: 118 document rows against 125 in the resource are replaced,
        ' while 130 against 125 throw. Vm3DocOptions is read here without a null check.
        Dim resxFileName As String = String.Format("standards_{0}.xml", Doc.Vm3DocOptions.Language)
        Dim updatedDS As New DocumentModel
        updatedDS.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", resxFileName))

        If Not DatasetAnalizer.DataTablesAreEqual(Doc.WorkingDataSet.HarmonizedStandards, updatedDS.HarmonizedStandards) Then
            If Doc.WorkingDataSet.HarmonizedStandards.Count > updatedDS.HarmonizedStandards.Count Then
                Throw New ApplicationException("Error in Harmonised Standards input")
            Else
                ' Clearing first leaves the table holding only the resource's rows after the read.
                ' ReadXml on the whole working data set loads every table the resource contains,
                ' not just HarmonizedStandards.
                Doc.WorkingDataSet.HarmonizedStandards.Clear()
                Doc.WorkingDataSet.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", resxFileName))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confronts HarmonizedStandards table with updated resx file and proceeds with update if necessary.
    ''' </summary>
    Private Sub UpDate_HarmonizedStandardsIfNecessary(ByVal hsFileName As String)
        ' Variant that compares against a file given by path. When the tables differ and the
        ' document has no more rows than the file, it clears the document's table and reloads from
        ' the embedded resource named by the same string. When the document has more rows, it
        ' leaves the table as it is rather than throwing.
        Dim resxFileExists As Boolean = IO.File.Exists(hsFileName)
        Dim updatedDS As New DocumentModel
        updatedDS.ReadXml(hsFileName)

        If Not DatasetAnalizer.DataTablesAreEqual(Doc.WorkingDataSet.HarmonizedStandards, updatedDS.HarmonizedStandards) Then
            If Doc.WorkingDataSet.HarmonizedStandards.Count <= updatedDS.HarmonizedStandards.Count Then
                Doc.WorkingDataSet.HarmonizedStandards.Clear()
                Doc.WorkingDataSet.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", hsFileName))
            End If
        End If
    End Sub

    Private Sub UpDate_To_3_2_0_0()
        UpgradeDelleZonePericolose()
        UpgradeDelleImmaginiInRRSECPM()
        UpgradeEsrListWithNewEsrTypes()
        UpgradeReportsHeaders()
        UpgradeKeysID()
        UpgradeOtherHPC()
        UpgradePpeList()

        UpdateCpmRows()
        UpdateSilNorm()
        Update_HPC_Error()
        Update_ReductionRiskSolutions_Table()
        Update_ComplementaryProtectiveMeasures_Table()
        Update_HZ_RRS_Table()
        Update_Clean_HZ_RRS_Table()
        Update_HZ_CPM_Table()
        Update_Clean_HZ_CPM_Table()

        UpdateRRS_ESR()
        UpdateCPM_ESR()
        UpdateHZ()
        UpdateHS()
        UpdateREM_Limits()
        Update_OM_MH_EM_Custom()
        Check_RRS_CheckMetohds()
        Check_CPM_CheckMethods()

        Upgrade_CLEAN_RRS_CPM_RR_TABLES()
        Upgrade_CLEAN_DZ_EP_LP_TABLES()
    End Sub

    ''' <summary>
    ''' Transform HAZARDS_IN_DANGEROUS_ZONES Lists form Vm2006 into DZ_HZ table in Vm3
    ''' </summary>
    Private Sub UpgradeDelleZonePericolose()
        ' Hazards with no check mode are turned into list-based ones. The zone each one named
        ' through HZ_DZ_IdRef becomes a DZ_HZ link row, created only if that pair is not already
        ' present. The mode becomes LISTS and the old column is cleared; hazards that already have
        ' a mode are untouched. Example: hazard 5 with HZ_DZ_IdRef 2 and no (2,5) link gains that
        ' link, mode LISTS and a null zone reference.
        For Each hzRow As HazardsRow In Doc.WorkingDataSet.Hazards.Rows
            If hzRow.IsHZ_CheckModeNull Then

                ' Crea Connessione in DZ_HZ
                Dim dz_hz_Row As DocumentModel.DZ_HZRow = Doc.WorkingDataSet.DZ_HZ.FindByDZ_IdRefHZ_IdRef(hzRow.HZ_DZ_IdRef, hzRow.HZ_Id)
                If IsNothing(dz_hz_Row) Then
                    dz_hz_Row = Doc.WorkingDataSet.DZ_HZ.NewDZ_HZRow
                    dz_hz_Row.DZ_IdRef = hzRow.HZ_DZ_IdRef
                    dz_hz_Row.HZ_IdRef = hzRow.HZ_Id
                    Doc.WorkingDataSet.DZ_HZ.AddDZ_HZRow(dz_hz_Row)
                End If

                ' Sposta Info
                hzRow.HZ_CheckMode = "LISTS"
                hzRow.SetHZ_DZ_IdRefNull()
            End If
        Next hzRow
    End Sub

    ''' <summary>
    ''' Gives every RRS and CPM row defaults for three columns older documents may leave null. A
    ''' null or empty image name becomes NO-IMAGE, a null not-completed flag becomes False, and null
    ''' norms become an empty string. Values already set are kept.
    ''' </summary>
    Private Sub UpgradeDelleImmaginiInRRSECPM()
        For Each rrsRow As ReductionRiskSolutionsRow In Doc.WorkingDataSet.ReductionRiskSolutions.Rows
            If rrsRow.IsRRS_ImageFileNameNull OrElse String.IsNullOrEmpty(rrsRow.RRS_ImageFileName) Then
                rrsRow.RRS_ImageFileName = "NO-IMAGE"
            End If
            If rrsRow.IsRRS_NotCompletedNull Then
                rrsRow.RRS_NotCompleted = False
            End If
            If rrsRow.IsRRS_NormsNull Then
                rrsRow.RRS_Norms = ""
            End If
        Next
        For Each cpmRow As ComplementaryProtectiveMeasuresRow In Doc.WorkingDataSet.ComplementaryProtectiveMeasures.Rows
            If cpmRow.IsCPM_ImageFileNameNull OrElse String.IsNullOrEmpty(cpmRow.CPM_ImageFileName) Then
                cpmRow.CPM_ImageFileName = "NO-IMAGE"
            End If
            If cpmRow.IsCPM_NotCompletedNull Then
                cpmRow.CPM_NotCompleted = False
            End If
            If cpmRow.IsCPM_NormsNull Then
                cpmRow.CPM_Norms = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Picks the ESR type table by the prefix of the document's SubTitle, and a subtitle matching
    ''' neither prefix leaves ESR_List unchanged. StartsWith is a method call that Option Compare
    ''' Text does not affect, so this prefix match is case-sensitive. A null subtitle would make
    ''' StartsWith throw.
    ''' </summary>
    Private Sub UpgradeEsrListWithNewEsrTypes()
        If Doc("SubTitle").StartsWith("Secondo la Direttiva 2006/42/CE") Then
            UpgradeEsrListWithNewEsrTypesDm2006()
        ElseIf Doc("SubTitle").StartsWith("Secondo la Direttiva 1998/37/CE") Then
            UpgradeEsrListWithNewEsrTypesDm1998()
        End If
    End Sub

    ''' <summary>
    ''' Assigns a fixed ESR_Type, GRP or DEF, to each listed ESR_Id in turn. An id missing from
    ''' ESR_List is skipped, and ids not listed keep their current type.
    ''' </summary>
    Private Sub UpgradeEsrListWithNewEsrTypesDm1998()
        Dim esrListRow As ESR_ListRow = Nothing

        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(1)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(2)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(3)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(4)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(8)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(17)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(26)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(28)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(33)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(49)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(55)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(60)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(61)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(65)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(66)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(67)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(70)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(74)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(80)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(89)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(93)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(97)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(98)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(99)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(100)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(109)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(110)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(118)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(122)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(125)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(133)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(134)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(135)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(138)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(142)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(146)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the 1998 table, with its own id set; in addition, id 73 has its type cleared
    ''' to null instead of receiving a code.
    ''' </summary>
    Private Sub UpgradeEsrListWithNewEsrTypesDm2006()
        Dim esrListRow As ESR_ListRow = Nothing

        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(1)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(2)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(3)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(4)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(11)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(15)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(22)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(30)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(34)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(36)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(41)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(58)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(64)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(65)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(69)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(70)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(71)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(72)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(73)
        If Not IsNothing(esrListRow) Then
            esrListRow.SetESR_TypeNull()
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(74)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(75)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(76)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(78)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(81)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(85)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(86)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(87)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(88)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(98)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(106)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(110)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(113)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(116)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(117)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(118)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "DEF"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(119)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(127)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(134)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(138)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(142)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(145)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(152)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(153)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(157)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
        esrListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(161)
        If Not IsNothing(esrListRow) Then
            esrListRow.ESR_Type = "GRP"
        End If
    End Sub

    ''' <summary>
    ''' Fills header and footer settings for seven report sections, each keyed by a prefix. A
    ''' section's HeaderBold value acts as the marker: only when it is empty are all five of that
    ''' section's keys written. A section the user has already set up therefore keeps its text even
    ''' if another of its keys is blank. Example: an empty A3_HeaderBold leads to A3_HeaderText,
    ''' A3_HeaderBold, A3_HeaderAlign, A3_FooterText and A3_FooterShowPages being written.
    ''' </summary>
    Private Sub UpgradeReportsHeaders()
        If String.IsNullOrEmpty(Doc("RL_HeaderBold")) Then
            Doc("RL_HeaderText") = "Relazione di Valutazione dei Rischi"
            Doc("RL_HeaderBold") = "True"
            Doc("RL_HeaderAlign") = "Left"

            Doc("RL_FooterText") = "Relazione di Valutazione dei Rischi"
            Doc("RL_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("A1_HeaderBold")) Then
            Doc("A1_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 1"
            Doc("A1_HeaderBold") = "True"
            Doc("A1_HeaderAlign") = "Left"

            Doc("A1_FooterText") = "Elenco dei Requisiti Essenziali di Sicurezza"
            Doc("A1_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("S1_HeaderBold")) Then
            Doc("S1_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 1 Breve"
            Doc("S1_HeaderBold") = "True"
            Doc("S1_HeaderAlign") = "Left"

            Doc("S1_FooterText") = "Elenco Breve dei Requisiti Essenziali di Sicurezza"
            Doc("S1_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("A2_HeaderBold")) Then
            Doc("A2_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 2"
            Doc("A2_HeaderBold") = "True"
            Doc("A2_HeaderAlign") = "Left"

            Doc("A2_FooterText") = "Elenco dei pericoli e Valutazione dei Rischi"
            Doc("A2_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("A3_HeaderBold")) Then
            Doc("A3_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 3"
            Doc("A3_HeaderBold") = "True"
            Doc("A3_HeaderAlign") = "Left"

            Doc("A3_FooterText") = "Tabelle delle figure utilizzate"
            Doc("A3_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("A4_HeaderBold")) Then
            Doc("A4_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 4"
            Doc("A4_HeaderBold") = "True"
            Doc("A4_HeaderAlign") = "Left"

            Doc("A4_FooterText") = "Elenco dei rischi residui"
            Doc("A4_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("A5_HeaderBold")) Then
            Doc("A5_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 5"
            Doc("A5_HeaderBold") = "True"
            Doc("A5_HeaderAlign") = "Left"

            Doc("A5_FooterText") = "Elenco delle procedure di sicurezza"
            Doc("A5_FooterShowPages") = "True"
        End If

        If String.IsNullOrEmpty(Doc("A6_HeaderBold")) Then
            Doc("A6_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 6"
            Doc("A6_HeaderBold") = "True"
            Doc("A6_HeaderAlign") = "Left"

            Doc("A6_FooterText") = "Dispositivi di Protezione Individuale"
            Doc("A6_FooterShowPages") = "True"
        End If
    End Sub

    Private Sub UpgradeKeysID()
    End Sub

    ''' <summary>
    ''' Replaces null HZ_OtherHPC and RR_OtherHPC values with empty strings. A typed column getter
    ''' can throw on null, so after this step these columns can be read directly.
    ''' </summary>
    Private Sub UpgradeOtherHPC()
        For Each rowHz As HazardsRow In Doc.WorkingDataSet.Hazards
            If rowHz.IsHZ_OtherHPCNull Then
                rowHz.HZ_OtherHPC = ""
            End If
        Next
        For Each rowRr As ResidualRisksRow In Doc.WorkingDataSet.ResidualRisks
            If rowRr.IsRR_OtherHPCNull Then
                rowRr.RR_OtherHPC = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the default protective equipment list only when the table has no rows, so an existing
    ''' list is never mixed with defaults. The language comes from Vm3DocOptions, or it when options
    ''' are missing; for example, language en reads ppe_en.xml from the embedded resources.
    ''' </summary>
    Private Sub UpgradePpeList()
        If Doc.WorkingDataSet.PersonalProtectiveEquipement.Rows.Count = 0 Then
            Dim lang As String = "it"
            If Not IsNothing(Doc.Vm3DocOptions) Then lang = Doc.Vm3DocOptions.Language
            Dim resxPpe As String = String.Format("ppe_{0}.xml", lang)
            Doc.WorkingDataSet.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", resxPpe))
        End If
    End Sub

    ''' <summary>
    ''' Final cleanup for the three tables that can still carry a direct hazard reference. A row
    ''' whose non-null reference names a hazard no longer in Hazards is removed, along with its
    ''' RRS_ESR, CPM_ESR or HPC_RR link rows. Rows with a null reference are kept, including those
    ''' whose reference was moved into HZ_RRS or HZ_CPM earlier in the group. Each table is scanned
    ''' first and the collected rows removed afterwards, because removing rows from a DataTable
    ''' during its enumeration throws.
    ''' </summary>
    Private Sub Upgrade_CLEAN_RRS_CPM_RR_TABLES()
        Dim listaRighe_RRS_delete As New List(Of ReductionRiskSolutionsRow)
        For Each rowRRS As ReductionRiskSolutionsRow In Doc.WorkingDataSet.ReductionRiskSolutions
            If Not rowRRS.IsRRS_HZ_IdRefNull AndAlso
               Upgrade_CheckHazardHasBeenRemoved(rowRRS.RRS_HZ_IdRef) Then

                ' Cancella Record figlio in RRS_ESR
                Dim figli_RRS_ESR() As RRS_ESRRow = rowRRS.GetRRS_ESRRows
                ' The child rows come back as an array, so removing them inside this loop does not
                ' disturb the enumeration. They go before the parent row, so no link row is left
                ' pointing at it.
                For Each rowRRS_ESR As RRS_ESRRow In figli_RRS_ESR
                    Doc.WorkingDataSet.RRS_ESR.RemoveRRS_ESRRow(rowRRS_ESR)
                Next

                listaRighe_RRS_delete.Add(rowRRS)
            End If
        Next
        For Each rowRRS As ReductionRiskSolutionsRow In listaRighe_RRS_delete
            Doc.WorkingDataSet.ReductionRiskSolutions.RemoveReductionRiskSolutionsRow(rowRRS)
        Next

        Dim listaRighe_CPM_delete As New List(Of ComplementaryProtectiveMeasuresRow)
        For Each rowCPM As ComplementaryProtectiveMeasuresRow In Doc.WorkingDataSet.ComplementaryProtectiveMeasures
            If Not rowCPM.IsCPM_HZ_IdRefNull AndAlso
               Upgrade_CheckHazardHasBeenRemoved(rowCPM.CPM_HZ_IdRef) Then

                ' Cancella Record figlio in CPM_ESR
                Dim figli_CPM_ESR() As CPM_ESRRow = rowCPM.GetCPM_ESRRows
                For Each rowCPM_ESR As CPM_ESRRow In figli_CPM_ESR
                    Doc.WorkingDataSet.CPM_ESR.RemoveCPM_ESRRow(rowCPM_ESR)
                Next

                listaRighe_CPM_delete.Add(rowCPM)
            End If
        Next
        For Each rowCPM As ComplementaryProtectiveMeasuresRow In listaRighe_CPM_delete
            Doc.WorkingDataSet.ComplementaryProtectiveMeasures.RemoveComplementaryProtectiveMeasuresRow(rowCPM)
        Next

        Dim listaRighe_RR_delete As New List(Of ResidualRisksRow)
        For Each rowRR As ResidualRisksRow In Doc.WorkingDataSet.ResidualRisks
            If Not rowRR.IsRR_HZ_IdRefNull AndAlso
               Upgrade_CheckHazardHasBeenRemoved(rowRR.RR_HZ_IdRef) Then

                ' Cancella Record figlio in HPC_RR
                Dim figli_HPC_RR() As HPC_RRRow = rowRR.GetHPC_RRRows
                For Each rowHPC_RR As HPC_RRRow In figli_HPC_RR
                    Doc.WorkingDataSet.HPC_RR.RemoveHPC_RRRow(rowHPC_RR)
                Next

                listaRighe_RR_delete.Add(rowRR)
            End If
        Next
        For Each rowRR As ResidualRisksRow In listaRighe_RR_delete
            Doc.WorkingDataSet.ResidualRisks.RemoveResidualRisksRow(rowRR)
        Next
    End Sub

    ''' <summary>
    ''' Removes hazard link rows whose other end is gone. These are DZ_HZ rows whose zone id is not
    ''' in DangerousZones, EP_HZ rows whose EP_IdRef matches no ExposedPersons title, and LP_HZ rows
    ''' whose LP_IdRef matches no MachineLifeCiclePhases title. Exposed-person and life-cycle links
    ''' are matched against titles because those tables are searched by their title keys. The hazard
    ''' side of these links is not checked here.
    ''' </summary>
    Private Sub Upgrade_CLEAN_DZ_EP_LP_TABLES()
        Dim listaRighe_dz_hz_delete As New List(Of DocumentModel.DZ_HZRow)
        For Each dz_hz_Row As DocumentModel.DZ_HZRow In Doc.WorkingDataSet.DZ_HZ
            If IsNothing(Doc.WorkingDataSet.DangerousZones.FindByDZ_Id(dz_hz_Row.DZ_IdRef)) Then
                listaRighe_dz_hz_delete.Add(dz_hz_Row)
            End If
        Next
        For Each dz_hz_Row As DocumentModel.DZ_HZRow In listaRighe_dz_hz_delete
            Doc.WorkingDataSet.DZ_HZ.RemoveDZ_HZRow(dz_hz_Row)
        Next

        Dim listaRighe_ep_hz_delete As New List(Of DocumentModel.EP_HZRow)
        For Each ep_hz_Row As DocumentModel.EP_HZRow In Doc.WorkingDataSet.EP_HZ
            If IsNothing(Doc.WorkingDataSet.ExposedPersons.FindByEP_Title(ep_hz_Row.EP_IdRef)) Then
                listaRighe_ep_hz_delete.Add(ep_hz_Row)
            End If
        Next
        For Each ep_hz_Row As DocumentModel.EP_HZRow In listaRighe_ep_hz_delete
            Doc.WorkingDataSet.EP_HZ.RemoveEP_HZRow(ep_hz_Row)
        Next

        Dim listaRighe_lp_hz_delete As New List(Of DocumentModel.LP_HZRow)
        For Each lp_hz_Row As DocumentModel.LP_HZRow In Doc.WorkingDataSet.LP_HZ
            If IsNothing(Doc.WorkingDataSet.MachineLifeCiclePhases.FindByMLCP_Title(lp_hz_Row.LP_IdRef)) Then
                listaRighe_lp_hz_delete.Add(lp_hz_Row)
            End If
        Next
        For Each lp_hz_Row As DocumentModel.LP_HZRow In listaRighe_lp_hz_delete
            Doc.WorkingDataSet.LP_HZ.RemoveLP_HZRow(lp_hz_Row)
        Next
    End Sub

    ''' <summary>
    ''' True when Hazards has no row with this id, so a row that still refers to it points at a
    ''' removed hazard.
    ''' </summary>
    Private Function Upgrade_CheckHazardHasBeenRemoved(ByVal hzid As Integer) As Boolean
        Return IsNothing(Doc.WorkingDataSet.Hazards.FindByHZ_Id(hzid))
    End Function

    ''' <summary>
    ''' Null circuit-solution flags on CPM rows become False; flags already set are kept.
    ''' </summary>
    Private Sub UpdateCpmRows()
        For Each cpmRow As ComplementaryProtectiveMeasuresRow In Doc.WorkingDataSet.ComplementaryProtectiveMeasures.Rows
            If cpmRow.IsCPM_CircuitalSolutionNull Then
                cpmRow.CPM_CircuitalSolution = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renames this classification description wherever it appears; the old text matches in any
    ''' casing.
    ''' </summary>
    Private Sub UpdateSilNorm()
        For Each rowCSC As CircuitalSolutionClassificationsRow In Doc.WorkingDataSet.CircuitalSolutionClassifications.Rows
            If rowCSC.CSC_Description = "SIL (EN 60204)" Then
                rowCSC.CSC_Description = "SIL (EN 62061)"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Corrects the description of HPC id 44 only while it holds the exact old wording, so an
    ''' edited description is left alone; a missing row is skipped.
    ''' </summary>
    Private Sub Update_HPC_Error()
        Dim rowHPC As HazardsPotentialConsequencesRow = Doc.WorkingDataSet.HazardsPotentialConsequences.FindByHPC_Id(44)
        If rowHPC IsNot Nothing Then
            If rowHPC.HPC_Description = "Lesione da oglio caldo" Then
                rowHPC.HPC_Description = "Lesione da olio caldo"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills two null columns on each RRS row. The full circuit-solution description becomes a
    ''' dash, and the check-method reference takes the description of the first RRS_CheckMethod row.
    ''' That second fill needs at least one check-method row whenever some RRS row has a null
    ''' reference, since Item(0) on an empty table throws.
    ''' </summary>
    Private Sub Update_ReductionRiskSolutions_Table()
        For Each rrsRow As ReductionRiskSolutionsRow In Doc.WorkingDataSet.ReductionRiskSolutions
            If rrsRow.IsRRS_CircuitalSolutionTypeFullDescriptionNull Then
                rrsRow.RRS_CircuitalSolutionTypeFullDescription = "-"
            End If
            If rrsRow.IsRRS_CheckMethod_RefNull Then
                rrsRow.RRS_CheckMethod_Ref = Doc.WorkingDataSet.RRS_CheckMethod.Item(0).RRS_CK_Description
            End If
        Next
    End Sub

    Private Sub Update_ComplementaryProtectiveMeasures_Table()
        For Each cpmRow As ComplementaryProtectiveMeasuresRow In Doc.WorkingDataSet.ComplementaryProtectiveMeasures
            If cpmRow.IsCPM_CircuitalSolutionTypeFullDescriptionNull Then
                cpmRow.CPM_CircuitalSolutionTypeFullDescription = "-"
            End If
            If cpmRow.IsCPM_CheckMethod_RefNull Then
                cpmRow.CPM_CheckMethod_Ref = Doc.WorkingDataSet.CPM_CheckMethod.Item(0).CPM_CK_Description
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves each RRS row's single hazard reference into the HZ_RRS link table. A link is added and
    ''' RRS_HZ_IdRef cleared only when the (hazard, RRS) pair is absent; when the link already
    ''' exists, the column stays set. Example: RRS 7 pointing at hazard 3 with no (3,7) link gains
    ''' that link and a null RRS_HZ_IdRef. The hazard is not checked to exist here, and the next
    ''' step removes links to missing hazards.
    ''' </summary>
    Private Sub Update_HZ_RRS_Table()
        Dim newHzRrsRow As DocumentModel.HZ_RRSRow
        For Each rowRRS As ReductionRiskSolutionsRow In Doc.WorkingDataSet.ReductionRiskSolutions.Rows
            If Not rowRRS.IsRRS_HZ_IdRefNull AndAlso
                IsNothing(Doc.WorkingDataSet.HZ_RRS.FindByHZ_IdRefRRS_IdRef(rowRRS.RRS_HZ_IdRef, rowRRS.RRS_Id)) Then
                newHzRrsRow = Doc.WorkingDataSet.HZ_RRS.NewHZ_RRSRow
                newHzRrsRow.RRS_IdRef = rowRRS.RRS_Id
                newHzRrsRow.HZ_IdRef = rowRRS.RRS_HZ_IdRef
                Doc.WorkingDataSet.HZ_RRS.AddHZ_RRSRow(newHzRrsRow)

                rowRRS.SetRRS_HZ_IdRefNull()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes HZ_RRS links whose hazard or RRS row no longer exists, including any just created
    ''' from a reference to a removed hazard. Rows are collected during the scan and removed after
    ''' it.
    ''' </summary>
    Private Sub Update_Clean_HZ_RRS_Table()
        Dim list_hzrrs_delete As New List(Of DocumentModel.HZ_RRSRow)
        Dim rowParents As ReductionRiskSolutionsRow
        For Each rowHZ_RRS As DocumentModel.HZ_RRSRow In Doc.WorkingDataSet.HZ_RRS
            Dim rowParentHZ As HazardsRow = Doc.WorkingDataSet.Hazards.FindByHZ_Id(rowHZ_RRS.HZ_IdRef)
            rowParents = Doc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rowHZ_RRS.RRS_IdRef)
            If rowParentHZ Is Nothing OrElse rowParents Is Nothing Then
                list_hzrrs_delete.Add(rowHZ_RRS)
            End If
        Next
        For Each rowHZ_RRS As DocumentModel.HZ_RRSRow In list_hzrrs_delete
            Doc.WorkingDataSet.HZ_RRS.RemoveHZ_RRSRow(rowHZ_RRS)
        Next
    End Sub

    ''' <summary>
    ''' Same migration as Update_HZ_RRS_Table, moving CPM references into HZ_CPM. A link is added
    ''' and CPM_HZ_IdRef cleared only when the pair is absent.
    ''' </summary>
    Private Sub Update_HZ_CPM_Table()
        Dim newHzCpmRow As DocumentModel.HZ_CPMRow
        For Each rowCPM As ComplementaryProtectiveMeasuresRow In Doc.WorkingDataSet.ComplementaryProtectiveMeasures.Rows
            If Not rowCPM.IsCPM_HZ_IdRefNull AndAlso
                IsNothing(Doc.WorkingDataSet.HZ_CPM.FindByHZ_IdRefCPM_IdRef(rowCPM.CPM_HZ_IdRef, rowCPM.CPM_Id)) Then
                newHzCpmRow = Doc.WorkingDataSet.HZ_CPM.NewHZ_CPMRow
                newHzCpmRow.HZ_IdRef = rowCPM.CPM_HZ_IdRef
                newHzCpmRow.CPM_IdRef = rowCPM.CPM_Id
                Doc.WorkingDataSet.HZ_CPM.AddHZ_CPMRow(newHzCpmRow)

                rowCPM.SetCPM_HZ_IdRefNull()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes HZ_CPM links whose hazard or CPM row is missing, collecting them before removal.
    ''' </summary>
    Private Sub Update_Clean_HZ_CPM_Table()
        Dim list_hzcpm_delete As New List(Of DocumentModel.HZ_CPMRow)
        Dim rowParents As ComplementaryProtectiveMeasuresRow
        For Each rowHZ_CPM As DocumentModel.HZ_CPMRow In Doc.WorkingDataSet.HZ_CPM
            Dim rowParentHZ As HazardsRow = Doc.WorkingDataSet.Hazards.FindByHZ_Id(rowHZ_CPM.HZ_IdRef)
            rowParents = Doc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(rowHZ_CPM.CPM_IdRef)
            If rowParentHZ Is Nothing OrElse rowParents Is Nothing Then
                list_hzcpm_delete.Add(rowHZ_CPM)
            End If
        Next
        For Each rowHZ_CPM As DocumentModel.HZ_CPMRow In list_hzcpm_delete
            Doc.WorkingDataSet.HZ_CPM.RemoveHZ_CPMRow(rowHZ_CPM)
        Next
    End Sub

    ''' <summary>
    ''' Drops RRS_ESR links to ESR ids absent from ESR_List. UpgradeEsrListWithNewEsrTypes earlier
    ''' in the group changes only types, so the ids checked here are those the document already
    ''' held.
    ''' </summary>
    Private Sub UpdateRRS_ESR()
        Dim listaRighe_delete As New List(Of RRS_ESRRow)
        For Each rrs_esr_row As RRS_ESRRow In Doc.WorkingDataSet.RRS_ESR
            If Doc.WorkingDataSet.ESR_List.FindByESR_Id(rrs_esr_row.ESR_IdRef) Is Nothing Then
                listaRighe_delete.Add(rrs_esr_row)
            End If
        Next

        For Each rowToDelete As RRS_ESRRow In listaRighe_delete
            Doc.WorkingDataSet.RRS_ESR.RemoveRRS_ESRRow(rowToDelete)
        Next
    End Sub

    ''' <summary>
    ''' Same as UpdateRRS_ESR, applied to CPM_ESR links.
    ''' </summary>
    Private Sub UpdateCPM_ESR()
        Dim listaRighe_delete As New List(Of CPM_ESRRow)
        For Each cpm_esr_row As CPM_ESRRow In Doc.WorkingDataSet.CPM_ESR
            If Doc.WorkingDataSet.ESR_List.FindByESR_Id(cpm_esr_row.ESR_IdRef) Is Nothing Then
                listaRighe_delete.Add(cpm_esr_row)
            End If
        Next

        For Each rowToDelete As CPM_ESRRow In listaRighe_delete
            Doc.WorkingDataSet.CPM_ESR.RemoveCPM_ESRRow(rowToDelete)
        Next
    End Sub

    ''' <summary>
    ''' Keeps each hazard's links consistent with its check mode. A TASKS hazard loses its zone,
    ''' exposed-person and life-cycle links, and a LISTS hazard loses its task links. Any other mode
    ''' throws and aborts the upgrade. The Get...Rows calls return arrays, so deleting inside the
    ''' loops is allowed. Delete marks rows as deleted rather than detaching them, unlike the
    ''' Remove...Row calls elsewhere; rows added since the last AcceptChanges are detached at once.
    ''' </summary>
    Private Sub UpdateHZ()
        For Each rowHZ As DocumentModel.HazardsRow In Doc.WorkingDataSet.Hazards
            Select Case rowHZ.HZ_CheckMode
                Case "TASKS"
                    For Each rowOldMode As DocumentModel.DZ_HZRow In rowHZ.GetDZ_HZRows
                        rowOldMode.Delete()
                    Next
                    For Each rowOldMode As DocumentModel.EP_HZRow In rowHZ.GetEP_HZRows
                        rowOldMode.Delete()
                    Next
                    For Each rowOldMode As DocumentModel.LP_HZRow In rowHZ.GetLP_HZRows
                        rowOldMode.Delete()
                    Next

                Case "LISTS"
                    For Each rowOldMode As DocumentModel.TK_HZRow In rowHZ.GetTK_HZRows
                        rowOldMode.Delete()
                    Next
                Case Else
                    Throw New Exception("Vm3_Document.UpgradeHZ() - HZ_CheckMode [INVALID]")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Loads default harmonized standards only when the table is empty, using Italian when the
    ''' document has no options. When rows are present it does nothing, and the refresh that Update
    ''' runs on every call handles standards that differ from the resource.
    ''' </summary>
    Private Sub UpdateHS()
        If Doc.WorkingDataSet.HarmonizedStandards.Rows.Count = 0 Then
            Dim resxFileName As String
            If Not IsNothing(Doc.Vm3DocOptions) Then
                resxFileName = String.Format("standards_{0}.xml", Doc.Vm3DocOptions.Language)
            Else
                resxFileName = "standards_it.xml"
            End If

            Doc.WorkingDataSet.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", resxFileName))
        End If
    End Sub

    ''' <summary>
    ''' Gives each zero REM value its default, checking each value on its own: min 1, max 64, and
    ''' limits 1, 4 and 16. A non-zero value is kept, so a document with max 32 and zero limits ends
    ''' with max 32 and limits 1, 4 and 16.
    ''' </summary>
    Private Sub UpdateREM_Limits()
        If Doc.REM_MinValue = 0 Then Doc.REM_MinValue = 1
        If Doc.REM_MaxValue = 0 Then Doc.REM_MaxValue = 64

        If Doc.REM_Limit0 = 0 Then Doc.REM_Limit0 = 1
        If Doc.REM_Limit1 = 0 Then Doc.REM_Limit1 = 4
        If Doc.REM_Limit2 = 0 Then Doc.REM_Limit2 = 16
    End Sub

    ''' <summary>
    ''' Corrects the two exposure labels of a custom estimate matrix. It acts only when options
    ''' exist, the matrix is em_custom and ExposureOfPerson has exactly two rows. Rows are taken by
    ''' position, and each is changed only while it still holds its old label.
    ''' </summary>
    Private Sub Update_OM_MH_EM_Custom()
        If Not IsNothing(Doc.Vm3DocOptions) Then
            If Doc.Vm3DocOptions.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_custom Then
                If Doc.WorkingDataSet.ExposureOfPerson.Rows.Count = 2 Then
                    With Doc.WorkingDataSet.ExposureOfPerson
                        Dim row0 As ExposureOfPersonRow = .Rows(0)
                        Dim row1 As ExposureOfPersonRow = .Rows(1)
                        If row0.XP_Description = "2 - Rara o infrequente" Then
                            row0.XP_Description = "2 - Frequente o continua"
                        End If
                        If row1.XP_Description = "1 - Frequente o continua" Then
                            row1.XP_Description = "1 - Rara o infrequente"
                        End If
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes check-method rows without a usable description. Reading a typed column can throw
    ''' when its value is null, so the Catch branch also marks the row, and so does any other
    ''' exception while reading. Rows are collected first and removed after the loop.
    ''' </summary>
    Private Sub Check_RRS_CheckMetohds()
        Dim listaCheckMethodRrsRow_Removed As New List(Of DocumentModel.RRS_CheckMethodRow)

        For Each rowRRS_CK As RRS_CheckMethodRow In Doc.WorkingDataSet.RRS_CheckMethod
            Try
                If IsDBNull(rowRRS_CK.RRS_CK_Description) Then
                    listaCheckMethodRrsRow_Removed.Add(rowRRS_CK)
                End If
            Catch ex As Exception
                listaCheckMethodRrsRow_Removed.Add(rowRRS_CK)
            End Try
        Next

        For Each rowRRS_CK As RRS_CheckMethodRow In listaCheckMethodRrsRow_Removed
            Doc.WorkingDataSet.RRS_CheckMethod.RemoveRRS_CheckMethodRow(rowRRS_CK)
        Next
    End Sub

    ''' <summary>
    ''' Same as Check_RRS_CheckMetohds, applied to CPM_CheckMethod rows.
    ''' </summary>
    Private Sub Check_CPM_CheckMethods()
        Dim listaCheckMethodCpmRow_Removed As New List(Of DocumentModel.CPM_CheckMethodRow)

        For Each rowCPM_CK As CPM_CheckMethodRow In Doc.WorkingDataSet.CPM_CheckMethod
            Try
                If IsDBNull(rowCPM_CK.CPM_CK_Description) Then
                    listaCheckMethodCpmRow_Removed.Add(rowCPM_CK)
                End If
            Catch ex As Exception
                listaCheckMethodCpmRow_Removed.Add(rowCPM_CK)
            End Try
        Next

        For Each rowCPM_CK As CPM_CheckMethodRow In listaCheckMethodCpmRow_Removed
            Doc.WorkingDataSet.CPM_CheckMethod.RemoveCPM_CheckMethodRow(rowCPM_CK)
        Next
    End Sub

    Private Sub UpDate_To_3_3_1_52()
        U01_Update_CeDirectives()
        U02_InsertNewReportHeader()
    End Sub

    Private Sub UpDate_To_3_3_1_53()
        U03_Update_HPC_43()
    End Sub

    Private Sub UpDate_To_3_3_17_69()
        U04_Update_RES_1742_EN()
    End Sub

    ''' <summary>
    ''' Rebuilds the directive and ESR tables through LoadCeDirectives for the document's language,
    ''' keeping the user's per-ESR NotPresent and Comment values. Those values are saved by ESR_Id
    ''' before the tables are cleared and copied back onto reloaded rows with the same id. Values
    ''' for ids the reload no longer contains are dropped. ESR_Id is the table's key, so
    ''' Dictionary.Add meets no duplicates. Vm3DocOptions must be set, since its language and part
    ''' flags are read without a null check.
    ''' </summary>
    Private Sub U01_Update_CeDirectives()
        Dim existingNotPresents As New Dictionary(Of Integer, String)
        Dim existingComments As New Dictionary(Of Integer, String)

        With Doc.WorkingDataSet
            .CE_Directives.Clear()
            .CE_DirectiveStatus.Clear()

            For Each row As ESR_ListRow In .ESR_List
                ' Only non-null values are saved, so a value that was null stays null after the
                ' reload.
                If Not row.IsESR_NotPresentNull Then existingNotPresents.Add(row.ESR_Id, row.ESR_NotPresent)
                If Not row.IsESR_CommentNull Then existingComments.Add(row.ESR_Id, row.ESR_Comment)
            Next
            ' Clearing before the reload leaves these tables holding only what LoadCeDirectives
            ' produces.
            .ESR_List.Clear()
            .ESR_Status.Clear()
        End With

        With Doc
            .LoadCeDirectives(Doc.Vm3DocOptions.Language)

            For Each esr_row As ESR_ListRow In .WorkingDataSet.ESR_List
                If existingNotPresents.ContainsKey(esr_row.ESR_Id) Then esr_row.ESR_NotPresent = existingNotPresents.Item(esr_row.ESR_Id)
                If existingComments.ContainsKey(esr_row.ESR_Id) Then esr_row.ESR_Comment = existingComments.Item(esr_row.ESR_Id)
            Next

            ' Runs after the reload and the restore, once the new directive and ESR rows exist.
            .CeDirController.LinkCeDirectives()
            .HsNormsController.LinkHsNorms()

            With .CeDirController
                ' Part visibility is copied from the options with an offset of one: Parts(n) takes
                ' DM_A1p(n+1). So Parts(1) follows DM_A1p2, Parts(5) follows DM_A1p6, and Parts(0)
                ' is not touched.
                .DirettivaMacchine.Status.Parts(1).Visible = Doc.Vm3DocOptions.DM_A1p2
                .DirettivaMacchine.Status.Parts(2).Visible = Doc.Vm3DocOptions.DM_A1p3
                .DirettivaMacchine.Status.Parts(3).Visible = Doc.Vm3DocOptions.DM_A1p4
                .DirettivaMacchine.Status.Parts(4).Visible = Doc.Vm3DocOptions.DM_A1p5
                .DirettivaMacchine.Status.Parts(5).Visible = Doc.Vm3DocOptions.DM_A1p6
            End With
        End With

    End Sub

    ''' <summary>
    ''' Adds settings for the A1b and S1b report sections and fills in missing titles, header texts
    ''' and footer texts. Each key is written only when IsEmptyDocumentTitle reports it empty, so
    ''' values the user has set survive.
    ''' </summary>
    Private Sub U02_InsertNewReportHeader()
        If Doc.IsEmptyDocumentTitle("A1b_HeaderBold") Then
            Doc("A1b_HeaderBold") = "True"
            Doc("A1b_HeaderAlign") = "Left"
            Doc("A1b_FooterShowPages") = "True"
        End If
        If Doc.IsEmptyDocumentTitle("S1b_HeaderBold") Then
            Doc("S1b_HeaderBold") = "True"
            Doc("S1b_HeaderAlign") = "Left"
            Doc("S1b_FooterShowPages") = "True"
        End If

        ' Italian text is used when there are no options or the language is it; every other
        ' language gets English text. Example: a language of IT or it chooses Italian, and de
        ' chooses English.
        If IsNothing(Doc.Vm3DocOptions) OrElse Doc.Vm3DocOptions.Language.ToLower = "it" Then
            If Doc.IsEmptyDocumentTitle("RL_Title") Then Doc("RL_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI"
            If Doc.IsEmptyDocumentTitle("A1_Title") Then Doc("A1_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 1" & vbCrLf & "Elenco dei Requisiti Essenziali di Sicurezza"
            If Doc.IsEmptyDocumentTitle("S1_Title") Then Doc("S1_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 1" & vbCrLf & "Elenco dei Requisiti Essenziali di Sicurezza - Breve"
            If Doc.IsEmptyDocumentTitle("A1b_Title") Then Doc("A1b_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 1b" & vbCrLf & "Elenco dei Requisiti di Sicurezza per la norma:"
            If Doc.IsEmptyDocumentTitle("S1b_Title") Then Doc("S1b_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 1b" & vbCrLf & "Elenco dei Requisiti di Sicurezza per la norma:"
            If Doc.IsEmptyDocumentTitle("A2_Title") Then Doc("A2_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 2" & vbCrLf & "Elenco delle situazioni pericolose"
            If Doc.IsEmptyDocumentTitle("A3_Title") Then Doc("A3_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 3" & vbCrLf & "Tabella delle Figure"
            If Doc.IsEmptyDocumentTitle("A4_Title") Then Doc("A4_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 4" & vbCrLf & "Elenco dei Rischi Residui"
            If Doc.IsEmptyDocumentTitle("A5_Title") Then Doc("A5_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 5" & vbCrLf & "Informazioni per l'uso e procedure di sicurezza"
            If Doc.IsEmptyDocumentTitle("A6_Title") Then Doc("A6_Title") = "RELAZIONE DI VALUTAZIONE DEI RISCHI" & vbCrLf & "ALLEGATO 6" & vbCrLf & "Dispositivi di protezione individuale"

            If Doc.IsEmptyDocumentTitle("A1b_HeaderText") Then Doc("A1b_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 1b"
            If Doc.IsEmptyDocumentTitle("A1b_FooterText") Then Doc("A1b_FooterText") = "Requisiti di sicurezza per la norma: "
            If Doc.IsEmptyDocumentTitle("S1b_HeaderText") Then Doc("S1b_HeaderText") = "Relazione di Valutazione dei Rischi - Allegato 1b Breve"
            If Doc.IsEmptyDocumentTitle("S1b_FooterText") Then Doc("S1b_FooterText") = "Requisiti di sicurezza per la norma: "
        Else
            If Doc.IsEmptyDocumentTitle("RL_Title") Then Doc("RL_Title") = "RISK ASSESSMENT"
            If Doc.IsEmptyDocumentTitle("A1_Title") Then Doc("A1_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 1" & vbCrLf & "Essential Health and Safety Requirements"
            If Doc.IsEmptyDocumentTitle("S1_Title") Then Doc("S1_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 1" & vbCrLf & "Essential Health and Safety Requirements - Short"
            If Doc.IsEmptyDocumentTitle("A1b_Title") Then Doc("A1b_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 1" & vbCrLf & "Health and Safety Requirements related to norm:"
            If Doc.IsEmptyDocumentTitle("S1b_Title") Then Doc("S1b_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 1" & vbCrLf & "Health and Safety Requirements related to norm:"
            If Doc.IsEmptyDocumentTitle("A2_Title") Then Doc("A2_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 2" & vbCrLf & "Hazardous situations"
            If Doc.IsEmptyDocumentTitle("A3_Title") Then Doc("A3_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 3" & vbCrLf & "Images"
            If Doc.IsEmptyDocumentTitle("A4_Title") Then Doc("A4_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 4" & vbCrLf & "Residual risk"
            If Doc.IsEmptyDocumentTitle("A5_Title") Then Doc("A5_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 5" & vbCrLf & "Informations for use and operating procedures"
            If Doc.IsEmptyDocumentTitle("A6_Title") Then Doc("A6_Title") = "RISK ASSESSMENT" & vbCrLf & "ANNEX 6" & vbCrLf & "Personal protective equipment"

            If Doc.IsEmptyDocumentTitle("A1b_HeaderText") Then Doc("A1b_HeaderText") = "Risk assessment - Annex 1b"
            If Doc.IsEmptyDocumentTitle("A1b_FooterText") Then Doc("A1b_FooterText") = "Health and Safety Requirements related to norm: "
            If Doc.IsEmptyDocumentTitle("S1b_HeaderText") Then Doc("S1b_HeaderText") = "Risk assessment - Annex 1b Short"
            If Doc.IsEmptyDocumentTitle("S1b_FooterText") Then Doc("S1b_FooterText") = "Health and Safety Requirements related to norm: "
        End If
    End Sub

    ''' <summary>
    ''' Rewords the consequence descriptions of HPC ids 35, 61 and 66. Each is changed only if the
    ''' row exists and still holds its exact old Italian text, compared case-insensitively, so
    ''' edited descriptions stay as they are.
    ''' </summary>
    Private Sub U03_Update_HPC_43()
        Dim rowHPC As HazardsPotentialConsequencesRow = Doc.WorkingDataSet.HazardsPotentialConsequences.FindByHPC_Id(35)
        If rowHPC IsNot Nothing Then
            If rowHPC.HPC_Description = "Altri pericoli (per esempio meccanici, elettrici) a seguito di interferenza con le comunicazioni verbali o i segnali acustici" Then
                rowHPC.HPC_Description = "Altre conseguenze (per esempio meccaniche, elettriche) a seguito di interferenza con le comunicazioni verbali o i segnali acustici"
            End If
        End If
        rowHPC = Doc.WorkingDataSet.HazardsPotentialConsequences.FindByHPC_Id(61)
        If rowHPC IsNot Nothing Then
            If rowHPC.HPC_Description = "Altri pericoli (per esempio meccanici, elettrici) a seguito di errori umani" Then
                rowHPC.HPC_Description = "Altre conseguenze (per esempio meccaniche, elettriche) a seguito di errori umani"
            End If
        End If
        rowHPC = Doc.WorkingDataSet.HazardsPotentialConsequences.FindByHPC_Id(66)
        If rowHPC IsNot Nothing Then
            If rowHPC.HPC_Description = "Altri pericoli derivanti dagli effetti prodotti dalle fonti di pericolo sulla macchina o su parti della macchina" Then
                rowHPC.HPC_Description = "Altre conseguenze derivanti dagli effetti prodotti dalle fonti di pericolo sulla macchina o su parti della macchina"
            End If
        End If
    End Sub

    ''' <summary>
    ''' For English documents only, replaces the Italian title of ESR id 72 with its English form,
    ''' if the row still holds the Italian text. The language test uses =, so it matches en in any
    ''' casing. Vm3DocOptions must be set.
    ''' </summary>
    Private Sub U04_Update_RES_1742_EN()
        If Doc.Vm3DocOptions.Language = "en" Then
            Dim rowESR As ESR_ListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(72)
            If rowESR IsNot Nothing Then
                If rowESR.ESR_Title = "1.7.4.2. Contenuto delle istruzioni" Then
                    rowESR.ESR_Title = "1.7.4.2. Contents of the instructions"
                End If
            End If
        End If
    End Sub

End Class
