' Wizard step for a new document where the user picks a language, a norm source (rbtEn14121 or a
' norm file) and one of the rbtRe* options. SetOptions fills the controls from a Vm3_DocOptions
' object. It selects the language, lists the norm files for that language, enables each rbtRe*
' option whose language-specific file or resource is found, and then checks the radios. GetOptions
' writes the control state back into the same kind of object. LoadComboNorms runs before rbtEnFile
' is checked, so the CheckedChanged handler enables a combo that already holds its list.
Imports System.IO
Imports System.Text

Public Class NewDocument_Step1
    Implements IWizzardStep

    ''' <summary>
    ''' Errors while building the form are shown through BugsController and not rethrown, so the
    ''' form still exists even if the language list failed to fill.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            FillLanguageComboBox()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    Private Sub FillLanguageComboBox()
        Call AppLocalization.FillLanguageSelectionComboBox(cmbLanguage)
    End Sub

    ''' <summary>
    ''' Lists the files named "*_&lt;language&gt;.xml" in the norms folder under AppConfig. For
    ''' example, with Language "en" a file "abc_en.xml" is listed with the text that NormInfo
    ''' returns for it. The file option and the combo are turned off when there is nothing to offer.
    ''' </summary>
    Private Sub LoadComboNorms(ByRef opt As Vm3_DocOptions)

        Dim pathNorms As String = AppFolders.AppConfig & "norms\"

        ' With no norms folder, the file option is disabled and the combo is unbound, so only
        ' rbtEn14121 stays usable.
        If Not (Directory.Exists(pathNorms)) Then
            rbtEnFile.Enabled = False
            cmbNormaTipoC.Enabled = False
            cmbNormaTipoC.DataSource = Nothing
            Exit Sub
        End If

        Dim criteria = String.Format("*_{0}.xml", opt.Language)
        Dim foundFiles As String() = Directory.GetFiles(pathNorms, criteria, SearchOption.TopDirectoryOnly)
        ' Directory.GetFiles returns an empty array when nothing matches, and that case reaches
        ' the Count check further down.
        If IsNothing(foundFiles) Then
            rbtEnFile.Enabled = False
            cmbNormaTipoC.Enabled = False
            cmbNormaTipoC.DataSource = Nothing
            Exit Sub
        End If

        Dim itemList As New List(Of TellerioItem)
        For Each foundFile In foundFiles
            itemList.Add(New TellerioItem(foundFile, NormInfo(foundFile)))
        Next

        cmbNormaTipoC.DataSource = itemList
        cmbNormaTipoC.ValueMember = "codice"
        cmbNormaTipoC.DisplayMember = "descrizione"

        If itemList.Count > 0 Then
            rbtEnFile.Enabled = True
            ' The combo is enabled only while rbtEnFile is checked. The rbtEnFile
            ' CheckedChanged handler keeps it in step afterwards.
            cmbNormaTipoC.Enabled = rbtEnFile.Checked
            ' Preselecting the first entry gives GetOptions a SelectedValue to read as
            ' NormaEuropeaFile.
            cmbNormaTipoC.SelectedIndex = 0
        Else
            rbtEnFile.Enabled = False
            cmbNormaTipoC.Enabled = False
            cmbNormaTipoC.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Returns the first line of a companion file "&lt;normFile&gt;.info", read with
    ''' Encoding.Default. It returns an empty string if that file is empty. Without an .info file it
    ''' returns the bare file name, so "...\norms\x_en.xml" gives "x_en".
    ''' </summary>
    Public Function NormInfo(ByVal normFileName As String) As String

        Dim rit As String = String.Empty
        Dim infoFileName As String
        infoFileName = normFileName & ".info"

        If File.Exists(infoFileName) Then

            Dim file1 As StreamReader
            Dim encoding1 As Encoding = Encoding.Default
            file1 = New StreamReader(infoFileName, encoding1)

            If file1.Peek <> -1 Then
                rit = file1.ReadLine
            End If

            Call file1.Close()

        Else

            rit = System.IO.Path.GetFileNameWithoutExtension(normFileName)

        End If

        Return rit

    End Function

    ''' <summary>
    ''' Decides which rbtRe* options are enabled for the chosen language, and each paired text box
    ''' follows its radio. The five built-in kinds are checked by name
    ''' "em_&lt;kind&gt;_&lt;language&gt;.xml" through ResxUtility.CheckRisorsaIncorporata for
    ''' "ZalviTo". The custom kind is enabled only when "application\em_custom_&lt;language&gt;.xml"
    ''' exists under AppConfig.
    ''' </summary>
    Private Sub EnableREMs(opt As Vm3_DocOptions)

        Dim REM_filename = String.Format("em_matrix_{0}.xml", opt.Language)
        rbtReMatrix.Enabled = ResxUtility.CheckRisorsaIncorporata("ZalviTo", REM_filename)
        txtReMatrix.Enabled = rbtReMatrix.Enabled

        REM_filename = String.Format("em_graph_{0}.xml", opt.Language)
        rbtReGraph.Enabled = ResxUtility.CheckRisorsaIncorporata("ZalviTo", REM_filename)
        txtReGraph.Enabled = rbtReGraph.Enabled

        REM_filename = String.Format("em_numscore_{0}.xml", opt.Language)
        rbtReNumericalScoring.Enabled = ResxUtility.CheckRisorsaIncorporata("ZalviTo", REM_filename)
        txtReNumericalScoring.Enabled = rbtReNumericalScoring.Enabled

        REM_filename = String.Format("em_quantification_{0}.xml", opt.Language)
        rbtReQuantification.Enabled = ResxUtility.CheckRisorsaIncorporata("ZalviTo", REM_filename)
        txtReQuantification.Enabled = rbtReQuantification.Enabled

        REM_filename = String.Format("em_hybrid_{0}.xml", opt.Language)
        rbtReHybrid.Enabled = ResxUtility.CheckRisorsaIncorporata("ZalviTo", REM_filename)
        txtReHybrid.Enabled = rbtReHybrid.Enabled

        Dim emCustomFile As String = AppFolders.AppConfig & String.Format("application\em_custom_{0}.xml", opt.Language)
        rbtReCustom.Enabled = File.Exists(emCustomFile)
        txtReCustom.Enabled = rbtReCustom.Enabled

    End Sub

    ''' <summary>
    ''' The directive and the DM_A1p2 to DM_A1p6 flags are always set to these fixed values,
    ''' whatever the form shows.
    ''' </summary>
    Public Sub GetOptions(options As Vm3_DocOptions) Implements IWizzardStep.GetOptions

        options.Language = CStr(cmbLanguage.SelectedValue)

        options.DirettivaMacchine = Vm3_DocOptions.DM_Ver.dir_2006_42_2009_127_ce
        options.DM_A1p2 = False
        options.DM_A1p3 = False
        options.DM_A1p4 = False
        options.DM_A1p5 = False
        options.DM_A1p6 = False

        ' Any state other than rbtEn14121 checked counts as the file choice, and the combo's
        ' SelectedValue becomes the file.
        If rbtEn14121.Checked Then
            options.NormaEuropea = Vm3_DocOptions.EN_Ver.en_14121
            options.NormaEuropeaFile = ""
        Else
            options.NormaEuropea = Vm3_DocOptions.EN_Ver.en_File
            options.NormaEuropeaFile = CStr(cmbNormaTipoC.SelectedValue)
        End If

        ' The first checked radio in this order wins. If none is checked, em_numscore is the
        ' fallback.
        If rbtReMatrix.Checked Then
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_matrix
        ElseIf rbtReGraph.Checked Then
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_graph
        ElseIf rbtReNumericalScoring.Checked Then
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_numscore
        ElseIf rbtReQuantification.Checked Then
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_quantification
        ElseIf rbtReHybrid.Checked Then
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_hybrid
        ElseIf rbtReCustom.Checked Then
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_custom
        Else
            options.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_numscore
        End If

    End Sub

    ''' <summary>
    ''' The language combo is set first, but LoadComboNorms and EnableREMs read options.Language
    ''' rather than the combo's value.
    ''' </summary>
    Public Sub SetOptions(options As Vm3_DocOptions) Implements IWizzardStep.SetOptions

        Try

            cmbLanguage.SelectedValue = options.Language

            LoadComboNorms(options)
            EnableREMs(options)

            ' Every value other than en_14121 checks rbtEnFile. The list was loaded above, so the
            ' handler can enable a filled combo.
            Select Case options.NormaEuropea
                Case Vm3_DocOptions.EN_Ver.en_14121
                    rbtEn14121.Checked = True
                    rbtEnFile.Checked = False
                Case Else
                    rbtEn14121.Checked = False
                    rbtEnFile.Checked = True
            End Select

            Select Case options.MatriceDiStima
                Case Vm3_DocOptions.TipoMatriceStima.em_matrix
                    rbtReMatrix.Checked = True
                    rbtReGraph.Checked = False
                    rbtReNumericalScoring.Checked = False
                    rbtReQuantification.Checked = False
                    rbtReHybrid.Checked = False
                    rbtReCustom.Checked = False
                Case Vm3_DocOptions.TipoMatriceStima.em_graph
                    rbtReMatrix.Checked = False
                    rbtReGraph.Checked = True
                    rbtReNumericalScoring.Checked = False
                    rbtReQuantification.Checked = False
                    rbtReHybrid.Checked = False
                    rbtReCustom.Checked = False
                Case Vm3_DocOptions.TipoMatriceStima.em_numscore
                    rbtReMatrix.Checked = False
                    rbtReGraph.Checked = False
                    rbtReNumericalScoring.Checked = True
                    rbtReQuantification.Checked = False
                    rbtReHybrid.Checked = False
                    rbtReCustom.Checked = False
                Case Vm3_DocOptions.TipoMatriceStima.em_quantification
                    rbtReMatrix.Checked = False
                    rbtReGraph.Checked = False
                    rbtReNumericalScoring.Checked = False
                    rbtReQuantification.Checked = True
                    rbtReHybrid.Checked = False
                    rbtReCustom.Checked = False
                Case Vm3_DocOptions.TipoMatriceStima.em_hybrid
                    rbtReMatrix.Checked = False
                    rbtReGraph.Checked = False
                    rbtReNumericalScoring.Checked = False
                    rbtReQuantification.Checked = False
                    rbtReHybrid.Checked = True
                    rbtReCustom.Checked = False
                Case Vm3_DocOptions.TipoMatriceStima.em_custom
                    rbtReMatrix.Checked = False
                    rbtReGraph.Checked = False
                    rbtReNumericalScoring.Checked = False
                    rbtReQuantification.Checked = False
                    rbtReHybrid.Checked = False
                    rbtReCustom.Checked = True
                ' An unknown value leaves every rbtRe* radio unchecked, so a later GetOptions
                ' falls back to em_numscore.
                Case Else
                    rbtReMatrix.Checked = False
                    rbtReGraph.Checked = False
                    rbtReCustom.Checked = False
                    rbtReQuantification.Checked = False
                    rbtReNumericalScoring.Checked = False
                    rbtReHybrid.Checked = False
            End Select

        Catch ex As Exception
            ' A failure here shows a notification and leaves the controls only partly set.
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the norm combo usable only while the file option is selected.
    ''' </summary>
    Private Sub rbtEnFile_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEnFile.CheckedChanged
        cmbNormaTipoC.Enabled = rbtEnFile.Checked
    End Sub

End Class
