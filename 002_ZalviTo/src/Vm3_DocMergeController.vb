Option Compare Text

#Region "-------------- IMPORT --------------"
#End Region

#Region "-------------- NAMESPACE --------------"
#End Region

''' <summary>
''' Virtuale Controller per l'import di dati a partire da una macchina nell'altra
''' </summary>
''' <remarks>
''' Gestisce:
''' - Verifica pre-import 
'''   - Voci da non importare e da escludere dall'elenco delle caselle spuntabili
'''   - Verifica se le voci linkate sono viable
'''   - Verifica le voci che hanno collisione e le voci da aggiungere
'''   - Verifica delle opzioni base di import HZ
''' 
''' - Importazione di DZ, EP, LP, TK
''' 
''' - Importazione di HZ
''' 
''' - Importazione di RR
''' </remarks>
Public Class Vm3_DocMergeController

#Region "-------------- IMPORT --------------"
#End Region

#Region "-------------- ATTRIBUTI --------------"

    Private Shared _Instance As Vm3_DocMergeController
    Friend CurDoc As Vm3_Document
    Friend ImpDoc As Vm3_Document

    Private _elenchUguali As New ElenchiUguali
    Private _IsProcedureInitialized As Boolean = False  'Indica se la procedura di merge è stata inizializzata
    Private DzReference As Dictionary(Of Integer, Integer)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private DzAdded As Integer = 0  'Dice dopo l'import di DZ quante ne sono state aggiunte effettivamente
    Private EpReference As Dictionary(Of String, String)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private EpAdded As Integer = 0  'Dice dopo l'import di EP quante ne sono state aggiunte effettivamente
    Private LpReference As Dictionary(Of String, String)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private LpAdded As Integer = 0  'Dice dopo l'import di LP quante ne sono state aggiunte effettivamente
    Private TkReference As Dictionary(Of Integer, Integer)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private TkAdded As Integer = 0  'Dice dopo l'import di TK quante ne sono state aggiunte effettivamente
    Private HzReference As Dictionary(Of Integer, Integer)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private HzAdded As Integer = 0  'Dice dopo l'import di HZ quanti ne sono stati aggiunti effettivamente
    Private HzNewIds As HashSet(Of Integer)  'Id di impDoc dei pericoli aggiunti effettivamente
    Private RrsReference As Dictionary(Of Integer, Integer)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private RrsAdded As Integer = 0  'Dice dopo l'import di RRS quanti ne sono stati aggiunti effettivamente
    Private RrsCkAdded As Integer = 0  'Dice dopo l'import di RRCK quanti ne sono stati aggiunti effettivamente
    Private CpmReference As Dictionary(Of Integer, Integer)  'Permette di risalire all'Id di mainDoc partendo dall'Id di impDoc
    Private CpmAdded As Integer = 0  'Dice dopo l'import di CPM quanti ne sono stati aggiunti effettivamente
    Private CpmCkAdded As Integer = 0  'Dice dopo l'import di CPMCK quanti ne sono stati aggiunti effettivamente

    ''' <summary>
    '''   Evento lanciato quando finisce il controllo dei requisiti di importazione
    ''' </summary>
    Public Event CheckRequirementsDone(e As EventArgsCheckRequrementsDone)

    ''' <summary>
    '''   Evento lanciato quando finisce l'importazione dei documenti
    ''' </summary>
    Public Event MergeDocumentsDone(e As EventArgsMergeDocumentsDone)

#End Region

#Region "-------------- PROPERTIES --------------"
    Friend ReadOnly Property ConfrontoElenchi As ElenchiUguali
        Get
            Return _elenchUguali
        End Get
    End Property
#End Region

#Region "-------------- COSTRUTTORI --------------"
    Private Sub New()
    End Sub

    Public Shared Function Instance() As Vm3_DocMergeController
        If _Instance Is Nothing Then _Instance = New Vm3_DocMergeController
        Return _Instance
    End Function

#End Region

#Region "-------------- METODI PUBBLICI --------------"
    Public Function CountImportableItems() As Integer
        Dim rValue As Integer = 0
        If _IsProcedureInitialized Then
            rValue += ImpDoc.WorkingDataSet.Hazards.Count
            rValue += ImpDoc.WorkingDataSet.ReductionRiskSolutions.Count
            rValue += ImpDoc.WorkingDataSet.ComplementaryProtectiveMeasures.Count
        End If
        Return rValue
    End Function

    ''' <summary>
    '''  OK   - Apertura del documento da importare
    '''  OK   - Effettua il controllo preliminare per verificare se è possibile lanciare la funzione di import
    ''' </summary>
    ''' <remarks>
    '''  OK   - Collisioni dei PPE (non si importano)
    '''  OK   - Collisioni delle Norme armonizzate (non si importano)
    '''  OK   - Collisioni delle matrici (tutto uguale)
    '''    OK   - Collisioni Risk Estimation Matrix
    '''    OK   - Collisioni Saverity of Harm
    '''    OK   - Collisioni Exposure of Person
    '''    OK   - Collisioni Occurance of Hazardous Event
    '''    OK   - Collisioni Possibility of Avoid
    ''' </remarks>
    Friend Sub InitializeMergeProcedure(docMain As Vm3_Document, nomeFile As String)
        CurDoc = docMain
        ImpDoc = New Vm3_Document
        ImpDoc.OpenExistingDocument(nomeFile)
        CheckRequirements()
    End Sub

    Friend Sub MergeDocumentsAndFinalizeProcedure(opt As DocMergeOptions)
        If Not _IsProcedureInitialized Then Throw New InvalidOperationException
        'I conteggi di una parte non importata restano a zero, non quelli dell'unione precedente
        HzAdded = 0 : RrsAdded = 0 : CpmAdded = 0

        'HAZARDS (CON TUTTO IL RESTO)
        If opt.ckbHazards Then
            ImportHZ(opt.ckbSP, opt.ckbRR, opt.ckbHZ_PPE_Links)
        End If

        'REDUCTION RISK SOLUTIONS
        If opt.ckbDesignMeasures Then
            ImportRRS(opt.ckbRRS_HZ_link, opt.ckbRRS_HSSR_link, opt.ckbRRS_HS_link, opt.ckbAllRrmAsNew)
        End If

        'COMPLEMENTARY PROTECTIVE MEASURES
        If opt.ckbComplementaryProtectiveMeasures Then
            ImportCPM(opt.ckbCPM_HZ_link, opt.ckbCPM_HSSR_link, opt.ckbCPM_HS_link, opt.ckbAllRrmAsNew)
        End If

        Dim e = New EventArgsMergeDocumentsDone(HzAdded, RrsAdded, CpmAdded)
        FinalizeMergeProcedureIfInitialized()
        RaiseEvent MergeDocumentsDone(e)
    End Sub

    Friend Sub FinalizeMergeProcedureIfInitialized()
        If _IsProcedureInitialized Then
            ImpDoc.FinalizeDocument()
            _IsProcedureInitialized = False
        End If
    End Sub

#End Region

#Region "-------------- METODI PRIVATE --------------"

    Private Sub CheckRequirements()
        'N.B. Se vi sono incongruenze, chiudere (finilizeDocument) il documento impDoc
        Dim isMergeDoable As Boolean = True
        'Se impDoc è un documento vergine, restituisce false
        If ImpDoc.IsNew Then isMergeDoable = False

        'Controllo delle collisioni fra: HazardsTypes, HazardsOrigins, HazardsPotentialConsequences, HarmonizedStandards, PersonalProtectiveEquipement
        _elenchUguali.Pericoli = HazardsTypesDataTablesAreEqual(CurDoc.WorkingDataSet.HazardsTypes, ImpDoc.WorkingDataSet.HazardsTypes)
        _elenchUguali.Pericoli = _elenchUguali.Pericoli AndAlso HazardsOriginsDataTablesAreEqual(CurDoc.WorkingDataSet.HazardsOrigins, ImpDoc.WorkingDataSet.HazardsOrigins)
        _elenchUguali.Pericoli = _elenchUguali.Pericoli AndAlso HazardsPotentialConsequencesDataTablesAreEqual(CurDoc.WorkingDataSet.HazardsPotentialConsequences, ImpDoc.WorkingDataSet.HazardsPotentialConsequences)
        _elenchUguali.RES = True
        _elenchUguali.Norme = HrmonisedStandardsDataTablesAreEqual(CurDoc.WorkingDataSet.HarmonizedStandards, ImpDoc.WorkingDataSet.HarmonizedStandards)
        If Not PPE_DataTablesAreEqual(CurDoc.WorkingDataSet.PersonalProtectiveEquipement, ImpDoc.WorkingDataSet.PersonalProtectiveEquipement) Then isMergeDoable = False

        'Controllo delle collisioni sulle matrici
        If Not DataTableRowCellsAreEqual(CurDoc.WorkingDataSet.RiskEstimationMatrix, ImpDoc.WorkingDataSet.RiskEstimationMatrix, "REM_Id") Then isMergeDoable = False
        If Not DataTableRowCellsAreEqual(CurDoc.WorkingDataSet.SaverityOfHarm, ImpDoc.WorkingDataSet.SaverityOfHarm, "SH_Id") Then isMergeDoable = False
        If Not DataTableRowCellsAreEqual(CurDoc.WorkingDataSet.ExposureOfPerson, ImpDoc.WorkingDataSet.ExposureOfPerson, "XP_Id") Then isMergeDoable = False
        If Not DataTableRowCellsAreEqual(CurDoc.WorkingDataSet.OccuranceOdHazardousEvent, ImpDoc.WorkingDataSet.OccuranceOdHazardousEvent, "OH_Id") Then isMergeDoable = False
        If Not DataTableRowCellsAreEqual(CurDoc.WorkingDataSet.PossibilityOfAvoidHarm, ImpDoc.WorkingDataSet.PossibilityOfAvoidHarm, "AH_Id") Then isMergeDoable = False

        _IsProcedureInitialized = isMergeDoable
        If Not isMergeDoable Then ImpDoc.FinalizeDocument()
        RaiseEvent CheckRequirementsDone(New EventArgsCheckRequrementsDone(isMergeDoable))
    End Sub

#Region "METODI CHIAMATI DAL CONTROLLO DEI REQUISITI DI IMPORT"
    ''' <summary>
    ''' 2017-08-20
    ''' Controlla se due DataTable di Description Types possono essere linkabili effettivamente (se tutte le righe sono uguali)
    ''' </summary>
    ''' <returns></returns>
    Private Function HazardsTypesDataTablesAreEqual(tab1 As ZalviTo.Lib.DocumentModel.HazardsTypesDataTable,
                                         tab2 As ZalviTo.Lib.DocumentModel.HazardsTypesDataTable) As Boolean
        Return DataTableRowCellsAreEqual(tab1, tab2, "HT_Id")
    End Function

    ''' <summary>
    '''     2017-09-29
    ''' Controlla se due DataTable di Description Types possono essere linkabili effettivamente (se tutte le righe sono uguali)
    ''' </summary>
    ''' <returns></returns>
    Private Function HazardsOriginsDataTablesAreEqual(tab1 As ZalviTo.Lib.DocumentModel.HazardsOriginsDataTable,
                                         tab2 As ZalviTo.Lib.DocumentModel.HazardsOriginsDataTable) As Boolean
        Return DataTableRowCellsAreEqual(tab1, tab2, "HO_Id")
    End Function

    ''' <summary>
    ''' 2017-08-20
    ''' Controlla se due DataTable di Description Types possono essere linkabili effettivamente (se tutte le righe sono uguali)
    ''' </summary>
    ''' <returns></returns>
    Private Function HazardsPotentialConsequencesDataTablesAreEqual(tab1 As ZalviTo.Lib.DocumentModel.HazardsPotentialConsequencesDataTable,
                                         tab2 As ZalviTo.Lib.DocumentModel.HazardsPotentialConsequencesDataTable) As Boolean
        Return DataTableRowCellsAreEqual(tab1, tab2, "HPC_Id")
    End Function

    ''' <summary>
    ''' 2017-08-20
    ''' Controlla se due DataTable di Description Types possono essere linkabili effettivamente (se tutte le righe sono uguali)
    ''' </summary>
    ''' <returns></returns>
    Private Function HrmonisedStandardsDataTablesAreEqual(tab1 As ZalviTo.Lib.DocumentModel.HarmonizedStandardsDataTable,
                                         tab2 As ZalviTo.Lib.DocumentModel.HarmonizedStandardsDataTable) As Boolean
        Return DataTableRowCellsAreEqual(tab1, tab2, "HSId")
    End Function

    ''' <summary>
    ''' 2017-08-20
    ''' Controlla se due DataTable di Personal Protective Equipament possono essere linkabili effettivamente (se tutte le righe sono uguali)
    ''' </summary>
    ''' <returns></returns>
    Private Function PPE_DataTablesAreEqual(tab1 As ZalviTo.Lib.DocumentModel.PersonalProtectiveEquipementDataTable,
                                         tab2 As ZalviTo.Lib.DocumentModel.PersonalProtectiveEquipementDataTable) As Boolean
        Return DataTableRowCellsAreEqual(tab1, tab2, "PPE_Id")
    End Function

    Private Function DataTableRowCellsAreEqual(tab1 As DataTable,
                                               tab2 As DataTable,
                                               colName As String) As Boolean
        If Not tab1.Rows.Count = tab2.Rows.Count Then Return False
        If Not tab1.Columns.Count = tab2.Columns.Count Then Return False
        For i As Integer = 0 To tab1.Rows.Count - 1
            If Not DataRowCellsAreEqual(tab1.Rows(i), tab2.Rows(i), colName) Then Return False
        Next
        Return True

    End Function

    Private Function DataRowCellsAreEqual(row1 As DataRow, row2 As DataRow, colName As String) As Boolean
        Dim isEqual As Boolean = False
        If IsDBNull(row1(colName)) AndAlso IsDBNull(row2(colName)) Then
            isEqual = True 'Non è possibile fare confronti fra DBNull. In questa condizone comunque, entrambe le celle sono DBNull
        ElseIf IsDBNull(row1(colName)) Xor IsDBNull(row2(colName)) Then
            isEqual = False
        Else 'Qui le due celle non sono DBNull
            isEqual = (row1(colName) = row2(colName))
        End If
        Return isEqual

    End Function

#End Region

#Region "METODI IMPORT"
#Region "IMPORT DI TABELLE PRINCIPALI"
    Private Sub ImportHZ(sp As Boolean, rr As Boolean, ppe As Boolean)
        'IMPORT DI TUTTE LE TABELLE COLLEGATE AD HZ
        ImportDZ()
        ImportEP()
        ImportLP()
        ImportTK()
        ImportPPE()

        'IMPORT DELLE TABELLE PRINCIPALI
        ImportHAZARDS()

        UpdateHO_NotPresent()

        'IMPORT DI TUTTE LE TABELLE COLLEGATE AD HZ
        If sp Then ImportSP()
        If rr Then ImportRR()
        If ppe Then ImportPPE_Links()
    End Sub


    Private Sub ImportDZ()
        'IMPORT DEI DATI---------------------------------------------------------
        DzReference = New Dictionary(Of Integer, Integer)
        DzAdded = 0

        For Each dzImp As ZalviTo.Lib.DocumentModel.DangerousZonesRow In ImpDoc.WorkingDataSet.DangerousZones
            Dim IsExisting As Boolean = False
            'CONTROLLO SE ESISTE GIA' IN MAIN
            For Each dz As ZalviTo.Lib.DocumentModel.DangerousZonesRow In CurDoc.WorkingDataSet.DangerousZones
                If dzImp.DZ_Description = dz.DZ_Description Then
                    IsExisting = True
                    DzReference.Add(dzImp.DZ_Id, dz.DZ_Id)
                    Exit For
                End If
            Next
            If Not IsExisting Then
                'Inserisce riga vuota
                DzAdded += 1
                Dim newDz As ZalviTo.Lib.DocumentModel.DangerousZonesRow
                newDz = CurDoc.WorkingDataSet.DangerousZones.NewDangerousZonesRow
                'Copia dei dati da impDoc a mainDoc
                newDz.DZ_Description = dzImp.DZ_Description
                newDz.DZ_DescriptionExt = dzImp.DZ_DescriptionExt
                newDz.DZ_ImageFileName = dzImp.DZ_ImageFileName
                'Copia del file fisico da impDoc a mainDoc
                If Not newDz.DZ_ImageFileName = "NO-IMAGE" Then System.IO.File.Copy(ImgFilePath(ImpDoc.TmpImgFolderName, dzImp.DZ_ImageFileName), ImgFilePath(CurDoc.TmpImgFolderName, newDz.DZ_ImageFileName))
                CurDoc.WorkingDataSet.DangerousZones.AddDangerousZonesRow(newDz)
                DzReference.Add(dzImp.DZ_Id, newDz.DZ_Id)
            End If
        Next
    End Sub

    Private Sub ImportEP()
        'IMPORT DEI DATI---------------------------------------------------------
        EpReference = New Dictionary(Of String, String)
        EpAdded = 0

        For Each epImp As ZalviTo.Lib.DocumentModel.ExposedPersonsRow In ImpDoc.WorkingDataSet.ExposedPersons
            Dim IsExisting As Boolean = False
            'CONTROLLO SE ESISTE GIA' IN MAIN
            For Each ep As ZalviTo.Lib.DocumentModel.ExposedPersonsRow In CurDoc.WorkingDataSet.ExposedPersons
                If epImp.EP_Title = ep.EP_Title Then
                    IsExisting = True
                    EpReference.Add(epImp.EP_Title, ep.EP_Title)
                    Exit For
                End If
            Next
            If Not IsExisting Then
                'Inserisce riga vuota
                EpAdded += 1
                Dim newEp As ZalviTo.Lib.DocumentModel.ExposedPersonsRow
                newEp = CurDoc.WorkingDataSet.ExposedPersons.NewExposedPersonsRow
                'Copia dei dati da impDoc a mainDoc
                newEp.EP_Title = epImp.EP_Title
                newEp.EP_Description = epImp.EP_Description
                CurDoc.WorkingDataSet.ExposedPersons.AddExposedPersonsRow(newEp)
                EpReference.Add(epImp.EP_Title, newEp.EP_Title)
            End If
        Next
    End Sub

    Private Sub ImportLP()
        'IMPORT DEI DATI---------------------------------------------------------
        LpReference = New Dictionary(Of String, String)
        LpAdded = 0

        For Each lpImp As ZalviTo.Lib.DocumentModel.MachineLifeCiclePhasesRow In ImpDoc.WorkingDataSet.MachineLifeCiclePhases
            Dim IsExisting As Boolean = False
            'CONTROLLO SE ESISTE GIA' IN MAIN
            For Each lp As ZalviTo.Lib.DocumentModel.MachineLifeCiclePhasesRow In CurDoc.WorkingDataSet.MachineLifeCiclePhases
                If lpImp.MLCP_Title = lp.MLCP_Title Then
                    IsExisting = True
                    LpReference.Add(lpImp.MLCP_Title, lp.MLCP_Title)
                    Exit For
                End If
            Next
            If Not IsExisting Then
                'Inserisce riga vuota
                LpAdded += 1
                Dim newLp As ZalviTo.Lib.DocumentModel.MachineLifeCiclePhasesRow
                newLp = CurDoc.WorkingDataSet.MachineLifeCiclePhases.NewMachineLifeCiclePhasesRow
                'Copia dei dati da impDoc a mainDoc
                newLp.MLCP_Title = lpImp.MLCP_Title
                newLp.MLCP_Description = lpImp.MLCP_Description
                CurDoc.WorkingDataSet.MachineLifeCiclePhases.AddMachineLifeCiclePhasesRow(newLp)
                LpReference.Add(lpImp.MLCP_Title, newLp.MLCP_Title)
            End If
        Next
    End Sub

    Private Sub ImportTK()
        'IMPORT DEI DATI---------------------------------------------------------
        TkReference = New Dictionary(Of Integer, Integer)
        TkAdded = 0

        For Each tkImp As ZalviTo.Lib.DocumentModel.TaskRow In ImpDoc.WorkingDataSet.Task
            Dim IsExisting As Boolean = False
            'CONTROLLO SE ESISTE GIA' IN MAIN
            For Each tk As ZalviTo.Lib.DocumentModel.TaskRow In CurDoc.WorkingDataSet.Task
                If tkImp.TK_Description = tk.TK_Description Then
                    IsExisting = True
                    TkReference.Add(tkImp.TK_Id, tk.TK_Id)
                    Exit For
                End If
            Next
            If Not IsExisting Then
                'Inserisce riga vuota
                TkAdded += 1
                Dim rowNew As ZalviTo.Lib.DocumentModel.TaskRow
                rowNew = CurDoc.WorkingDataSet.Task.NewTaskRow
                'Copia dei dati da impDoc a mainDoc
                rowNew.TK_Description = tkImp.TK_Description
                CurDoc.WorkingDataSet.Task.AddTaskRow(rowNew)
                TkReference.Add(tkImp.TK_Id, rowNew.TK_Id)

                'Copia dei LINK IMPORTATI
                Dim linkDzNew As ZalviTo.Lib.DocumentModel.DZ_TKRow
                For Each linkDz As ZalviTo.Lib.DocumentModel.DZ_TKRow In tkImp.GetDZ_TKRows
                    linkDzNew = CurDoc.WorkingDataSet.DZ_TK.NewDZ_TKRow
                    linkDzNew.DZ_IdRef = DzReference(linkDz.DZ_IdRef)
                    linkDzNew.TK_IdRef = TkReference(linkDz.TK_IdRef)
                    CurDoc.WorkingDataSet.DZ_TK.AddDZ_TKRow(linkDzNew)
                Next
                Dim linkEpNew As ZalviTo.Lib.DocumentModel.EP_TKRow
                For Each linkEp As ZalviTo.Lib.DocumentModel.EP_TKRow In tkImp.GetEP_TKRows
                    linkEpNew = CurDoc.WorkingDataSet.EP_TK.NewEP_TKRow
                    linkEpNew.EP_IdRef = EpReference(linkEp.EP_IdRef)
                    linkEpNew.TK_IdRef = TkReference(linkEp.TK_IdRef)
                    CurDoc.WorkingDataSet.EP_TK.AddEP_TKRow(linkEpNew)
                Next
                Dim linkLpNew As ZalviTo.Lib.DocumentModel.LP_TKRow
                For Each linkLp As ZalviTo.Lib.DocumentModel.LP_TKRow In tkImp.GetLP_TKRows
                    linkLpNew = CurDoc.WorkingDataSet.LP_TK.NewLP_TKRow
                    linkLpNew.LP_IdRef = LpReference(linkLp.LP_IdRef)
                    linkLpNew.TK_IdRef = TkReference(linkLp.TK_IdRef)
                    CurDoc.WorkingDataSet.LP_TK.AddLP_TKRow(linkLpNew)
                Next
            End If
        Next
    End Sub

    Private Sub ImportPPE()
        'Non implementato, il controllo sulle uguaglianze delle tabelle potrebbe impedire l'import
    End Sub

    Private Function ImgFilePath(folder As String, fileName As String) As String
        'Il nome del file immagine deve essere un semplice nome di file all'interno della cartella immagini
        If String.IsNullOrEmpty(fileName) OrElse
           Not String.Equals(fileName, System.IO.Path.GetFileName(fileName), StringComparison.Ordinal) OrElse
           fileName.Trim("."c).Length = 0 Then
            Throw New System.IO.InvalidDataException("Nome file immagine non valido: " & fileName)
        End If
        Return folder & fileName
    End Function

    Private Function FreeImgFileName(folder As String, fileName As String) As String
        'Restituisce un nome di file immagine non ancora presente nella cartella
        Dim newName As String = fileName
        Dim n As Integer = 1
        Do While System.IO.File.Exists(ImgFilePath(folder, newName))
            newName = System.IO.Path.GetFileNameWithoutExtension(fileName) & "_" & n & System.IO.Path.GetExtension(fileName)
            n += 1
        Loop
        Return newName
    End Function

    Private Sub ImportHAZARDS()
        'IMPORT DEI DATI---------------------------------------------------------
        HzReference = New Dictionary(Of Integer, Integer)
        HzNewIds = New HashSet(Of Integer)
        HzAdded = 0

        For Each hzImp As ZalviTo.Lib.DocumentModel.HazardsRow In ImpDoc.WorkingDataSet.Hazards
            Dim IsExisting As Boolean = False

            'CONTROLLO SE ESISTE GIA' IN MAIN
            For Each hz As ZalviTo.Lib.DocumentModel.HazardsRow In CurDoc.WorkingDataSet.Hazards
                Dim condition1 = True AndAlso hzImp.HZ_HO_IdRef = hz.HZ_HO_IdRef
                If condition1 AndAlso hzImp.HZ_HazardDescription = hz.HZ_HazardDescription Then
                    IsExisting = True
                    HzReference.Add(hzImp.HZ_Id, hz.HZ_Id)
                    Exit For
                End If
            Next
            If Not IsExisting Then
                'Inserisce riga vuota
                HzAdded += 1
                Dim rowNew As ZalviTo.Lib.DocumentModel.HazardsRow
                rowNew = CurDoc.WorkingDataSet.Hazards.NewHazardsRow
                'Copia dei dati da impDoc a mainDoc
                rowNew.HZ_HazardDescription = hzImp.HZ_HazardDescription
                rowNew.HZ_HO_IdRef = hzImp.HZ_HO_IdRef
                rowNew.HZ_OtherHPC = hzImp.HZ_OtherHPC
                rowNew.HZ_RemAfterID = hzImp.HZ_RemAfterID
                rowNew.HZ_RemAfterValue = hzImp.HZ_RemAfterValue
                rowNew.HZ_RemAfterDescription = hzImp.HZ_RemAfterDescription
                rowNew.HZ_RemAfterSHValue = hzImp.HZ_RemAfterSHValue
                rowNew.HZ_RemAfterXPValue = hzImp.HZ_RemAfterXPValue
                rowNew.HZ_RemAfterOHValue = hzImp.HZ_RemAfterOHValue
                rowNew.HZ_RemAfterAHValue = hzImp.HZ_RemAfterAHValue
                rowNew.HZ_RemBeforeID = hzImp.HZ_RemBeforeID
                rowNew.HZ_RemBeforeValue = hzImp.HZ_RemBeforeValue
                rowNew.HZ_RemBeforeDescription = hzImp.HZ_RemBeforeDescription
                rowNew.HZ_RemBeforeSHValue = hzImp.HZ_RemBeforeSHValue
                rowNew.HZ_RemBeforeXPValue = hzImp.HZ_RemBeforeXPValue
                rowNew.HZ_RemBeforeOHValue = hzImp.HZ_RemBeforeOHValue
                rowNew.HZ_RemBeforeAHValue = hzImp.HZ_RemBeforeAHValue
                rowNew.HZ_CheckMode = hzImp.HZ_CheckMode
                CurDoc.WorkingDataSet.Hazards.AddHazardsRow(rowNew)
                HzReference.Add(hzImp.HZ_Id, rowNew.HZ_Id)
                HzNewIds.Add(hzImp.HZ_Id)
                'Copia dei LINK IMPORTATI
                Dim linkHpcNew As ZalviTo.Lib.DocumentModel.HPC_HZRow
                For Each linkHpc As ZalviTo.Lib.DocumentModel.HPC_HZRow In hzImp.GetHPC_HZRows
                    linkHpcNew = CurDoc.WorkingDataSet.HPC_HZ.NewHPC_HZRow
                    linkHpcNew.HZ_IdRef = HzReference(linkHpc.HZ_IdRef)
                    linkHpcNew.HPC_IdRef = linkHpc.HPC_IdRef
                    CurDoc.WorkingDataSet.HPC_HZ.AddHPC_HZRow(linkHpcNew)
                Next
                If rowNew.HZ_CheckMode = "TASKS" Then
                    Dim linkTkNew As ZalviTo.Lib.DocumentModel.TK_HZRow
                    For Each linkTk As ZalviTo.Lib.DocumentModel.TK_HZRow In hzImp.GetTK_HZRows
                        linkTkNew = CurDoc.WorkingDataSet.TK_HZ.NewTK_HZRow
                        linkTkNew.TK_IdRef = TkReference(linkTk.TK_IdRef)
                        linkTkNew.HZ_IdRef = HzReference(linkTk.HZ_IdRef)
                        CurDoc.WorkingDataSet.TK_HZ.AddTK_HZRow(linkTkNew)
                    Next
                ElseIf rowNew.HZ_CheckMode = "LISTS" Then
                    Dim linkDzNew As ZalviTo.Lib.DocumentModel.DZ_HZRow
                    For Each linkDz As ZalviTo.Lib.DocumentModel.DZ_HZRow In hzImp.GetDZ_HZRows
                        linkDzNew = CurDoc.WorkingDataSet.DZ_HZ.NewDZ_HZRow
                        linkDzNew.DZ_IdRef = DzReference(linkDz.DZ_IdRef)
                        linkDzNew.HZ_IdRef = HzReference(linkDz.HZ_IdRef)
                        CurDoc.WorkingDataSet.DZ_HZ.AddDZ_HZRow(linkDzNew)
                    Next
                    Dim linkEpNew As ZalviTo.Lib.DocumentModel.EP_HZRow
                    For Each linkEp As ZalviTo.Lib.DocumentModel.EP_HZRow In hzImp.GetEP_HZRows
                        linkEpNew = CurDoc.WorkingDataSet.EP_HZ.NewEP_HZRow
                        linkEpNew.EP_IdRef = EpReference(linkEp.EP_IdRef)
                        linkEpNew.HZ_IdRef = HzReference(linkEp.HZ_IdRef)
                        CurDoc.WorkingDataSet.EP_HZ.AddEP_HZRow(linkEpNew)
                    Next
                    Dim linkLpNew As ZalviTo.Lib.DocumentModel.LP_HZRow
                    For Each linkLp As ZalviTo.Lib.DocumentModel.LP_HZRow In hzImp.GetLP_HZRows
                        linkLpNew = CurDoc.WorkingDataSet.LP_HZ.NewLP_HZRow
                        linkLpNew.LP_IdRef = LpReference(linkLp.LP_IdRef)
                        linkLpNew.HZ_IdRef = HzReference(linkLp.HZ_IdRef)
                        CurDoc.WorkingDataSet.LP_HZ.AddLP_HZRow(linkLpNew)
                    Next
                End If
            End If
        Next
    End Sub

    Private Sub UpdateHO_NotPresent()
        'Dopo aver importato i pericoli, si controlla le casella "non presente"
        'Le caselle spuntabili nella IF sono sia quella del doc corrente che quella del documento importato presenta un HO che nel doc corrente è spuntato
        For Each ho As ZalviTo.Lib.DocumentModel.HazardsOriginsRow In CurDoc.WorkingDataSet.HazardsOrigins
            If ho.HO_NotPresent AndAlso ho.GetHazardsRows.Length > 0 Then ho.HO_NotPresent = False
        Next
    End Sub
#End Region

#Region "FUNZIONI OPZIONALI"
    Private Sub ImportSP()
        'Non molto sicuro di come importare gli step se sono cambiati
        If HzAdded = 0 Then Exit Sub
        Dim newSp As ZalviTo.Lib.DocumentModel.SafetyProceduresRow

        'AGGIUNGE I NUOVI STEP AI PERICOLI 
        For Each sp As ZalviTo.Lib.DocumentModel.SafetyProceduresRow In ImpDoc.WorkingDataSet.SafetyProcedures
            If Not HzNewIds.Contains(sp.SP_HZ_IdRef) Then Continue For
            newSp = CurDoc.WorkingDataSet.SafetyProcedures.NewSafetyProceduresRow
            newSp.SP_HZ_IdRef = HzReference(sp.SP_HZ_IdRef)
            newSp.SP_Title = sp.SP_Title
            newSp.SP_ExtDescription = sp.SP_ExtDescription
            CurDoc.WorkingDataSet.SafetyProcedures.AddSafetyProceduresRow(newSp)
        Next
    End Sub

    Private Sub ImportRR()
        'IMPORT DEI DATI---------------------------------------------------------
        If HzAdded = 0 Then Exit Sub
        Dim dicRR As New Dictionary(Of Integer, Integer)
        Dim newRR As ZalviTo.Lib.DocumentModel.ResidualRisksRow
        Dim newRRHpc As ZalviTo.Lib.DocumentModel.HPC_RRRow

        For Each rr As ZalviTo.Lib.DocumentModel.ResidualRisksRow In ImpDoc.WorkingDataSet.ResidualRisks
            'SE HZ È STATO AGGIUNTO
            If HzNewIds.Contains(rr.RR_HZ_IdRef) Then
                newRR = CurDoc.WorkingDataSet.ResidualRisks.NewResidualRisksRow
                newRR.RR_HZ_IdRef = HzReference(rr.RR_HZ_IdRef)
                newRR.RR_Description = rr.RR_Description
                newRR.RR_OtherHPC = rr.RR_OtherHPC  '2017-04-08
                CurDoc.WorkingDataSet.ResidualRisks.AddResidualRisksRow(newRR)
                dicRR.Add(rr.RR_Id, newRR.RR_Id)
            End If
        Next
        For Each hpc As ZalviTo.Lib.DocumentModel.HPC_RRRow In ImpDoc.WorkingDataSet.HPC_RR
            If dicRR.ContainsKey(hpc.RR_IdRef) Then
                newRRHpc = CurDoc.WorkingDataSet.HPC_RR.NewHPC_RRRow
                newRRHpc.HPC_IdRef = hpc.HPC_IdRef
                newRRHpc.RR_IdRef = dicRR(hpc.RR_IdRef)
                CurDoc.WorkingDataSet.HPC_RR.AddHPC_RRRow(newRRHpc)
            End If
        Next
    End Sub

    Private Sub ImportPPE_Links()
        'IMPORT DEI DATI---------------------------------------------------------
        If HzAdded = 0 Then Exit Sub
        Dim newHz_Ppe As ZalviTo.Lib.DocumentModel.HZ_PPERow

        For Each relPpeHz As ZalviTo.Lib.DocumentModel.HZ_PPERow In ImpDoc.WorkingDataSet.HZ_PPE
            Try
                newHz_Ppe = CurDoc.WorkingDataSet.HZ_PPE.NewHZ_PPERow
                newHz_Ppe.HZ_IdRef = HzReference(relPpeHz.HZ_IdRef)
                newHz_Ppe.PPE_IdRef = relPpeHz.PPE_IdRef
                CurDoc.WorkingDataSet.HZ_PPE.AddHZ_PPERow(newHz_Ppe)
            Catch ex As Exception
            End Try
        Next
    End Sub
#End Region

#Region "RRS"
    Private Sub ImportRRS(hz As Boolean, hssr As Boolean, hs As Boolean, rrmAsNew As Boolean)
        RrsReference = New Dictionary(Of Integer, Integer)
        RrsAdded = 0

        ImportRRSCheckMethods()
        Dim newRrs As ZalviTo.Lib.DocumentModel.ReductionRiskSolutionsRow

        For Each rrs As ZalviTo.Lib.DocumentModel.ReductionRiskSolutionsRow In ImpDoc.WorkingDataSet.ReductionRiskSolutions
            Dim IsExisting As Boolean = False

            'SE NON DOBBIAMO TRATTARE TUTTO COME RRM NUOVO, CONTROLLA SE ESISTE LA STESSA RRM ALTROVE
            If Not rrmAsNew Then
                For Each rrm As ZalviTo.Lib.DocumentModel.ReductionRiskSolutionsRow In CurDoc.WorkingDataSet.ReductionRiskSolutions
                    Dim cond1 As Boolean = True
                    cond1 = cond1 AndAlso rrs.RRS_Description = rrm.RRS_Description
                    If cond1 AndAlso rrs.RRS_ImageFileName = rrm.RRS_ImageFileName Then
                        IsExisting = True
                        RrsReference.Add(rrs.RRS_Id, rrm.RRS_Id)
                        Exit For
                    End If
                Next
            End If


            If Not IsExisting Then
                'Inserisce riga vuota
                RrsAdded += 1
                newRrs = CurDoc.WorkingDataSet.ReductionRiskSolutions.NewReductionRiskSolutionsRow
                'Copia dei dati da impDoc a mainDoc
                newRrs.RRS_Description = rrs.RRS_Description
                newRrs.RRS_ImageFileName = If(rrs.RRS_ImageFileName = "NO-IMAGE", rrs.RRS_ImageFileName, FreeImgFileName(CurDoc.TmpImgFolderName, rrs.RRS_ImageFileName))
                If Not rrs.RRS_ImageFileName = "NO-IMAGE" Then System.IO.File.Copy(ImgFilePath(ImpDoc.TmpImgFolderName, rrs.RRS_ImageFileName), ImgFilePath(CurDoc.TmpImgFolderName, newRrs.RRS_ImageFileName))
                newRrs.RRS_CheckMethod_Ref = rrs.RRS_CheckMethod_Ref
                newRrs.RRS_CircuitalSolution = rrs.RRS_CircuitalSolution
                If newRrs.RRS_CircuitalSolution Then
                    newRrs.RRS_CircuitalSolutionClassificationId = rrs.RRS_CircuitalSolutionClassificationId
                    newRrs.RRS_CircuitalSolutionTypeId = rrs.RRS_CircuitalSolutionTypeId
                End If
                newRrs.RRS_CircuitalSolutionTypeFullDescription = rrs.RRS_CircuitalSolutionTypeFullDescription
                newRrs.RRS_NotCompleted = rrs.RRS_NotCompleted
                newRrs.RRS_Norms = rrs.RRS_Norms
                CurDoc.WorkingDataSet.ReductionRiskSolutions.AddReductionRiskSolutionsRow(newRrs)
                RrsReference.Add(rrs.RRS_Id, newRrs.RRS_Id)
            End If
        Next

        If hz Then ImportRRS_HZ_links()
        If hssr Then ImportRRS_HSSR_links()
        If hs Then ImportRRS_HS_links()
    End Sub

    Private Sub ImportRRSCheckMethods()
        RrsCkAdded = 0
        Dim newCK As ZalviTo.Lib.DocumentModel.RRS_CheckMethodRow
        For Each CK As ZalviTo.Lib.DocumentModel.RRS_CheckMethodRow In ImpDoc.WorkingDataSet.RRS_CheckMethod
            'SE ESISTE LO OMETTE
            Dim IsExisting As Boolean = False
            For Each existing_CK As ZalviTo.Lib.DocumentModel.RRS_CheckMethodRow In CurDoc.WorkingDataSet.RRS_CheckMethod
                If CK.RRS_CK_Description = existing_CK.RRS_CK_Description Then
                    IsExisting = True
                    Exit For
                End If
            Next
            If Not IsExisting Then
                RrsCkAdded += 1
                newCK = CurDoc.WorkingDataSet.RRS_CheckMethod.NewRRS_CheckMethodRow
                newCK.RRS_CK_Description = CK.RRS_CK_Description
                CurDoc.WorkingDataSet.RRS_CheckMethod.AddRRS_CheckMethodRow(newCK)
            End If
        Next
    End Sub

    Private Sub ImportRRS_HZ_links()
        If RrsAdded = 0 Then Exit Sub

        Dim newRrsHz As ZalviTo.Lib.DocumentModel.HZ_RRSRow
        For Each link As ZalviTo.Lib.DocumentModel.HZ_RRSRow In ImpDoc.WorkingDataSet.HZ_RRS
            If CurDoc.WorkingDataSet.HZ_RRS.FindByHZ_IdRefRRS_IdRef(HzReference(link.HZ_IdRef), RrsReference(link.RRS_IdRef)) IsNot Nothing Then Continue For
            newRrsHz = CurDoc.WorkingDataSet.HZ_RRS.NewHZ_RRSRow
            newRrsHz.RRS_IdRef = RrsReference(link.RRS_IdRef)
            newRrsHz.HZ_IdRef = HzReference(link.HZ_IdRef)
            CurDoc.WorkingDataSet.HZ_RRS.AddHZ_RRSRow(newRrsHz)
        Next
    End Sub

    Private Sub ImportRRS_HSSR_links()
        'OTTIMIZZABILE (NON USARE I DATASET FIND)

        If RrsAdded = 0 Then Exit Sub
        Dim newRrsESR As ZalviTo.Lib.DocumentModel.RRS_ESRRow
        Dim rrsId As Integer
        Dim esrId As Integer
        For Each linkRrseSr As ZalviTo.Lib.DocumentModel.RRS_ESRRow In ImpDoc.WorkingDataSet.RRS_ESR
            'Controllo esisitenza
            rrsId = RrsReference(linkRrseSr.RRS_IdRef)
            esrId = linkRrseSr.ESR_IdRef
            newRrsESR = CurDoc.WorkingDataSet.RRS_ESR.FindByRRS_IdRefESR_IdRef(rrsId, esrId)
            If newRrsESR Is Nothing Then
                newRrsESR = CurDoc.WorkingDataSet.RRS_ESR.NewRRS_ESRRow
                newRrsESR.RRS_IdRef = RrsReference(linkRrseSr.RRS_IdRef)
                newRrsESR.ESR_IdRef = linkRrseSr.ESR_IdRef
                CurDoc.WorkingDataSet.RRS_ESR.AddRRS_ESRRow(newRrsESR)
            End If
        Next
    End Sub

    Private Sub ImportRRS_HS_links()
        If RrsAdded = 0 Then Exit Sub
        Dim newrrshs As ZalviTo.Lib.DocumentModel.RRS_HSRow
        For Each link As ZalviTo.Lib.DocumentModel.RRS_HSRow In ImpDoc.WorkingDataSet.RRS_HS
            newrrshs = CurDoc.WorkingDataSet.RRS_HS.NewRRS_HSRow
            newrrshs.RRS_IdRef = RrsReference(link.RRS_IdRef)
            newrrshs.HS_IdRef = link.HS_IdRef
            If Not link.IsHS_ParagraphNull Then newrrshs.HS_Paragraph = link.HS_Paragraph
            CurDoc.WorkingDataSet.RRS_HS.AddRRS_HSRow(newrrshs)
        Next
    End Sub
#End Region

#Region "CPM"
    Private Sub ImportCPM(hz As Boolean, hssr As Boolean, hs As Boolean, rrmAsNew As Boolean)
        CpmReference = New Dictionary(Of Integer, Integer)
        CpmAdded = 0

        ImportCPMCheckMethods()
        Dim newCpm As ZalviTo.Lib.DocumentModel.ComplementaryProtectiveMeasuresRow

        For Each Cpm As ZalviTo.Lib.DocumentModel.ComplementaryProtectiveMeasuresRow In ImpDoc.WorkingDataSet.ComplementaryProtectiveMeasures
            Dim IsExisting As Boolean = False
            If Not rrmAsNew Then
                For Each rrm As ZalviTo.Lib.DocumentModel.ComplementaryProtectiveMeasuresRow In CurDoc.WorkingDataSet.ComplementaryProtectiveMeasures
                    Dim cond1 As Boolean = True
                    cond1 = cond1 AndAlso Cpm.CPM_Description = rrm.CPM_Description
                    If cond1 AndAlso Cpm.CPM_ImageFileName = rrm.CPM_ImageFileName Then
                        IsExisting = True
                        CpmReference.Add(Cpm.CPM_Id, rrm.CPM_Id)
                        Exit For
                    End If
                Next
            End If

            If Not IsExisting Then
                'Inserisce riga vuota
                CpmAdded += 1
                newCpm = CurDoc.WorkingDataSet.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow
                'Copia dei dati da impDoc a mainDoc
                newCpm.CPM_Description = Cpm.CPM_Description
                newCpm.CPM_ImageFileName = If(Cpm.CPM_ImageFileName = "NO-IMAGE", Cpm.CPM_ImageFileName, FreeImgFileName(CurDoc.TmpImgFolderName, Cpm.CPM_ImageFileName))
                If Not Cpm.CPM_ImageFileName = "NO-IMAGE" Then System.IO.File.Copy(ImgFilePath(ImpDoc.TmpImgFolderName, Cpm.CPM_ImageFileName), ImgFilePath(CurDoc.TmpImgFolderName, newCpm.CPM_ImageFileName))
                newCpm.CPM_CheckMethod_Ref = Cpm.CPM_CheckMethod_Ref
                newCpm.CPM_CircuitalSolution = Cpm.CPM_CircuitalSolution
                If newCpm.CPM_CircuitalSolution Then
                    newCpm.CPM_CircuitalSolutionClassificationId = Cpm.CPM_CircuitalSolutionClassificationId
                    newCpm.CPM_CircuitalSolutionTypeId = Cpm.CPM_CircuitalSolutionTypeId
                End If
                newCpm.CPM_CircuitalSolutionTypeFullDescription = Cpm.CPM_CircuitalSolutionTypeFullDescription
                newCpm.CPM_NotCompleted = Cpm.CPM_NotCompleted
                newCpm.CPM_Norms = Cpm.CPM_Norms
                CurDoc.WorkingDataSet.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(newCpm)
                CpmReference.Add(Cpm.CPM_Id, newCpm.CPM_Id)
            End If
        Next

        If hz Then ImportCPM_HZ_links()
        If hssr Then ImportCPM_HSSR_links()
        If hs Then ImportCPM_HS_links()
    End Sub

    Private Sub ImportCPMCheckMethods()
        CpmCkAdded = 0
        Dim newCK As ZalviTo.Lib.DocumentModel.CPM_CheckMethodRow
        For Each CK As ZalviTo.Lib.DocumentModel.CPM_CheckMethodRow In ImpDoc.WorkingDataSet.CPM_CheckMethod
            'SE ESISTE LO OMETTE
            Dim IsExisting As Boolean = False
            For Each existing_CK As ZalviTo.Lib.DocumentModel.CPM_CheckMethodRow In CurDoc.WorkingDataSet.CPM_CheckMethod
                If CK.CPM_CK_Description = existing_CK.CPM_CK_Description Then
                    IsExisting = True
                    Exit For
                End If
            Next
            If Not IsExisting Then
                CpmCkAdded += 1
                newCK = CurDoc.WorkingDataSet.CPM_CheckMethod.NewCPM_CheckMethodRow
                newCK.CPM_CK_Description = CK.CPM_CK_Description
                CurDoc.WorkingDataSet.CPM_CheckMethod.AddCPM_CheckMethodRow(newCK)
            End If
        Next
    End Sub

    Private Sub ImportCPM_HZ_links()
        If CpmAdded = 0 Then Exit Sub

        Dim newCpmHz As ZalviTo.Lib.DocumentModel.HZ_CPMRow
        For Each link As ZalviTo.Lib.DocumentModel.HZ_CPMRow In ImpDoc.WorkingDataSet.HZ_CPM
            If CurDoc.WorkingDataSet.HZ_CPM.FindByHZ_IdRefCPM_IdRef(HzReference(link.HZ_IdRef), CpmReference(link.CPM_IdRef)) IsNot Nothing Then Continue For
            newCpmHz = CurDoc.WorkingDataSet.HZ_CPM.NewHZ_CPMRow
            newCpmHz.CPM_IdRef = CpmReference(link.CPM_IdRef)
            newCpmHz.HZ_IdRef = HzReference(link.HZ_IdRef)
            CurDoc.WorkingDataSet.HZ_CPM.AddHZ_CPMRow(newCpmHz)
        Next
    End Sub

    Private Sub ImportCPM_HSSR_links()
        If CpmAdded = 0 Then Exit Sub
        Dim newCpmESR As ZalviTo.Lib.DocumentModel.CPM_ESRRow
        For Each linkCpmeSr As ZalviTo.Lib.DocumentModel.CPM_ESRRow In ImpDoc.WorkingDataSet.CPM_ESR
            If CurDoc.WorkingDataSet.CPM_ESR.FindByCPM_IdRefESR_IdRef(CpmReference(linkCpmeSr.CPM_IdRef), linkCpmeSr.ESR_IdRef) IsNot Nothing Then Continue For
            newCpmESR = CurDoc.WorkingDataSet.CPM_ESR.NewCPM_ESRRow
            newCpmESR.CPM_IdRef = CpmReference(linkCpmeSr.CPM_IdRef)
            newCpmESR.ESR_IdRef = linkCpmeSr.ESR_IdRef
            CurDoc.WorkingDataSet.CPM_ESR.AddCPM_ESRRow(newCpmESR)
        Next
    End Sub

    Private Sub ImportCPM_HS_links()
        If CpmAdded = 0 Then Exit Sub
        Dim newCpmHs As ZalviTo.Lib.DocumentModel.CPM_HSRow
        For Each link As ZalviTo.Lib.DocumentModel.CPM_HSRow In ImpDoc.WorkingDataSet.CPM_HS
            newCpmHs = CurDoc.WorkingDataSet.CPM_HS.NewCPM_HSRow
            newCpmHs.CPM_IdRef = CpmReference(link.CPM_IdRef)
            newCpmHs.HS_IdRef = link.HS_IdRef
            If Not link.IsHS_ParagraphNull Then newCpmHs.HS_Paragraph = link.HS_Paragraph
            CurDoc.WorkingDataSet.CPM_HS.AddCPM_HSRow(newCpmHs)
        Next
    End Sub
#End Region
#End Region

#End Region

End Class
