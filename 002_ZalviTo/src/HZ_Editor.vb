' A modal dialog that creates, shows, edits or deletes one hazard row in the document's working
' dataset, together with its link rows to potential consequences, tasks, dangerous zones, exposed
' persons and lifecycle phases. Callers enter through OpenDialogNewMode or OpenDialogEditMode,
' which in order bind the data sources (CollegaDati), pick the row (ImpostaHzRow), fill the
' controls (ImpostaControlli), set enabling (AbilitaControlli) and show the form. OK runs
' EseguiComando, which dispatches on Command to SalvaCurrentHz or EliminaCurrentHz.
' CurrentHzCheckMode decides whether the hazard is linked to tasks ("TASKS") or directly to zones,
' persons and phases ("LISTS"). In TASKS mode the zone, person and phase checks are recomputed
' from the links of the checked tasks. Option Compare Text makes every string "=" here
' case-insensitive, including the duplicate-description test.
Option Compare Text

Imports ZalviTo.Lib

Public Class HZ_Editor

    ''' <summary>
    ''' Set only by AbilitaControlli; EseguiComando picks the action from it, and SalvaCurrentHz
    ''' uses it to choose between inserting and updating.
    ''' </summary>
    Private Command As OpenFormMode
    ''' <summary>
    ''' Nothing means a new record is being entered; after a successful new save it points at the
    ''' row just added.
    ''' </summary>
    Private CurrentHzRow As DocumentModel.HazardsRow
    ''' <summary>
    ''' Only "TASKS" and "LISTS" are handled; any other value makes ImpostaVociInCheckedListBox and
    ''' SalvaCurrentHz throw. The radio-button handler keeps it in step with the checked radio.
    ''' </summary>
    Private CurrentHzCheckMode As String ' TASKS o LISTS

    ' Stores the current documet
    Dim Doc As Vm3_Document

    ' Stores the row of a selected item
    Private currentHoRef As Integer

    ''' <summary>
    ''' Becomes False only after the first ShowDialog returns, so while the form is first shown the
    ''' hazard-type handler never rebuilds the consequence list; ImpostaControlli calls
    ''' CaricaElencoHPC itself.
    ''' </summary>
    Private StartUpMode As Boolean = True

    '-------------------------------------------------------------------------------------
    ' COSTRUTTORE
    '-------------------------------------------------------------------------------------
    Public Sub New()
        ' A failure here is only notified, and the form is still returned to the caller.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Under Mono bound combo boxes fill only once the form has a BindingContext, otherwise
            ' not before it is shown: the values set before ShowDialog would be lost.
            Me.BindingContext = New BindingContext()

            ' Restores the size saved by Me_FormClosing.
            Me.Size = My.Settings.HZ_Editor_Size

            tbxHazardDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance)
            tbxOtherHPC.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance)

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the form to insert a hazard under hazard type htId and origin hoId. Both combos are
    ''' disabled in Nuovo mode, so the caller fixes the origin. Returns the form's DialogResult,
    ''' which OK_Button_Click sets to OK only after a successful save.
    ''' </summary>
    Public Function OpenDialogNewMode(ByRef doc As Vm3_Document, ByVal htId As Integer, ByVal hoId As Integer) As DialogResult

        Try
            ' Imposta riferimento al documento
            Me.Doc = doc

            ' Collega DataSets e relativi gestori
            CollegaDati()

            ' Caricazione dati del record indicato
            ImpostaHzRow(-1) ' Imposta da sottoscrizione e non da documento corrente !!!
            ' Imposta controlli paginebook -> Elenchi di componibili Hazard
            ImpostaControlli(htId, hoId)

            ' Abilita controlli e mostra maschera
            AbilitaControlli(OpenFormMode.Nuovo)

            ' Blocks until OK or Cancel closes the form.
            Me.ShowDialog()

            StartUpMode = False

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
        ' Risultasto della maschera
        Return DialogResult

    End Function

    ''' <summary>
    ''' Saves the size on every close, whichever button closed the form.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        My.Settings.HZ_Editor_Size = Me.Size

    End Sub

    ''' <summary>
    ''' Opens an existing hazard. cmd lets the same path serve viewing (Visualizza) and deletion
    ''' (Elimina). An id not found in Hazards leaves CurrentHzRow Nothing, so the form is filled as
    ''' for a new record with no type or origin.
    ''' </summary>
    Public Function OpenDialogEditMode(ByRef doc As Vm3_Document, ByVal hazardId As Integer, Optional ByVal cmd As OpenFormMode = OpenFormMode.Modifica) As DialogResult

        Try
            ' Imposta riferimento al documento
            Me.Doc = doc

            ' Collega DataSets e relativi gestori
            CollegaDati()

            ' A negative id shows nothing and returns the DialogResult the form already holds.
            If hazardId >= 0 Then
                ' Caricazione dati del record indicato
                ImpostaHzRow(hazardId)
                ' Imposta controlli paginebook -> Elenchi di componibili Hazard
                ImpostaControlli()
                ' Abilita controlli e mostra maschera
                AbilitaControlli(cmd)
                Me.ShowDialog()
            End If

            StartUpMode = False

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
        ' Risultato della maschera
        Return DialogResult

    End Function


    ''' <summary>
    ''' Rebuilds the consequence list for the newly chosen type, but only once StartUpMode is False.
    ''' </summary>
    Private Sub cmbHazardType_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbHazardType.SelectedValueChanged
        ' Se è stato cambiato l'elenco dei componibili
        If StartUpMode = False Then
            CaricaElencoHPC()
        End If

    End Sub

    ''' <summary>
    ''' An empty description blocks every mode, view and delete included. The warning names the
    ''' description group's caption.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If tbxHazardDescription.Text = "" Then
            ' Segnala errore e esce senza far niente
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), groupHZ.Text), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim result As String = EseguiComando()

        ' "DONE" closes with OK. "ABORTED" means the delete confirmation was declined and keeps
        ' the form open silently. Any other string is an error text; it is shown and the form
        ' stays open for correction.
        Select Case result
            Case "DONE"
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case "ABORTED"
                ' Non segnala alcun msg perchè gestito nell'if di conferma (Button2 by default)
            Case Else
                MessageBox.Show(result, MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select

    End Sub

    ''' <summary>
    ''' In Visualizza mode this button is disabled, so OK is then the only way to close.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Points the designer's DocumentModel at the document's working dataset, so the binding
    ''' sources and every Me.DocumentModel lookup use the same data. It must run before
    ''' ImpostaHzRow, which searches Me.DocumentModel.Hazards.
    ''' </summary>
    Private Sub CollegaDati()
        ' Collego controlli a dataset tipi di Hazards
        Me.DocumentModel = Doc.WorkingDataSet
        Me.HazardsTypesBindingSource.DataSource = Doc.WorkingDataSet.HazardsTypes
        ' Set again: under Mono the designer's initialization leaves the origins source without it.
        Me.HazardsTypesHazardsOriginsBindingSource.DataMember = "HazardsTypes_HazardsOrigins"
        ' Feeds the dangerous-zone binding source from the same working dataset.
        Me.DangerousZoneBindingSource.DataSource = Doc.WorkingDataSet.DangerousZones
    End Sub

    ''' <summary>
    ''' A non-negative id is looked up by key; for example 12 gives the row with HZ_Id 12, or
    ''' Nothing if there is none. Any negative id selects new-record mode.
    ''' </summary>
    Private Sub ImpostaHzRow(ByVal currentHzId As Integer)
        ' Caricamento valori da CVR
        If currentHzId >= 0 Then
            Me.CurrentHzRow = Me.DocumentModel.Hazards.FindByHZ_Id(currentHzId)
        Else
            Me.CurrentHzRow = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The order matters. The combos are set first because CaricaElencoHPC builds its list from the
    ''' selected type. The lists are filled before the Imposta methods check their items by index.
    ''' htId and hoId are used only for a new record.
    ''' </summary>
    Private Sub ImpostaControlli(Optional ByVal htId As Integer = -1, Optional ByVal hoId As Integer = -1)

        ' Se è un nuovo record
        If IsNothing(Me.CurrentHzRow) Then
            ' Nuovo record
            Me.tbxHazardDescription.Text = ""
            Me.tbxOtherHPC.Text = ""
            Me.cmbHazardType.SelectedValue = htId
            Me.cmbHazardOriginType.SelectedValue = hoId
            ' A new record defaults to TASKS when the document has any task. Otherwise it uses
            ' LISTS, because there is nothing to choose from.
            If Doc.WorkingDataSet.Task.Rows.Count > 0 Then
                Me.CurrentHzCheckMode = "TASKS"
                Me.rbtElencoMansioni.Checked = True
            Else
                Me.CurrentHzCheckMode = "LISTS"
                Me.rbtSelezionaLibera.Checked = True
                Me.rbtElencoMansioni.Enabled = False
            End If
        Else
            ' Caricamento valori da CVR
            Me.tbxHazardDescription.Text = Me.CurrentHzRow.HZ_HazardDescription

            ' The hazard stores only its origin id, so its type is found by walking hazard to
            ' origin to type through the two dataset relations.
            Dim htHoRelation As DataRelation = Me.DocumentModel.Relations("HazardsTypes_HazardsOrigins")
            Dim hoHzRelation As DataRelation = Me.DocumentModel.Relations("HazardsOrigins_Hazards")

            Dim parentHoRow As DataRow = CurrentHzRow.GetParentRow(hoHzRelation)
            Dim parentHtRow As DocumentModel.HazardsTypesRow = parentHoRow.GetParentRow(htHoRelation)

            Me.cmbHazardType.SelectedValue = parentHtRow.HT_Id

            Me.cmbHazardOriginType.SelectedValue = CurrentHzRow.HZ_HO_IdRef
            Me.tbxOtherHPC.Text = CurrentHzRow.HZ_OtherHPC

            ' A saved TASKS mode is kept only while the document still has tasks; otherwise the
            ' record is shown in LISTS mode. Checking either radio button raises
            ' rbtSelezioneElenchi_CheckedChanged, which also sets the mode and enables the
            ' matching lists.
            If Me.CurrentHzRow.HZ_CheckMode = "TASKS" AndAlso Doc.WorkingDataSet.Task.Rows.Count > 0 Then
                Me.CurrentHzCheckMode = "TASKS"
                Me.rbtElencoMansioni.Checked = True
            Else
                Me.CurrentHzCheckMode = "LISTS"
                Me.rbtSelezionaLibera.Checked = True
                ' Se ci sono Attività abilita selezione da elenco
                Me.rbtElencoMansioni.Enabled = (Doc.WorkingDataSet.Task.Rows.Count > 0)
            End If

        End If

        tbxHazardDescription.CheckAll()

        ' *** Carico elenco tipi di componibili e codice di origine pericolosa
        CaricaElencoHPC() ' In base ai valori selezionati

        '*** Carico elenchi (Attività, Zone Perlcolose, Persone Esposte, Fasi ciclo di vita)
        CaricaElencoVociInCheckedListBox()

        ' *** Imposto i vari elenchi con i valori di default o caricati dal CurrentHzRow
        ImpostaElencoHPC()
        ImpostaVociInCheckedListBox()

    End Sub

    ''' <summary>
    ''' Clears the list and refills it with the consequence rows that are children of the selected
    ''' hazard type. No selection, or a type id not found, leaves it empty. Clearing drops all
    ''' checks, so ImpostaElencoHPC must run afterwards to restore them.
    ''' </summary>
    Private Sub CaricaElencoHPC()

        ' Reset elenco
        Me.CheckedListBoxHPC.Items.Clear()

        ' Se ha selezionato un agente di pericolosità
        If Me.cmbHazardType.SelectedIndex >= 0 Then

            Dim currentHtRow As DocumentModel.HazardsTypesRow = Nothing

            ' Legge riga corrente
            currentHtRow = Me.DocumentModel.HazardsTypes.FindByHT_Id(Me.cmbHazardType.SelectedValue)

            If Not IsNothing(currentHtRow) Then
                ' Riempie elenco elementi secondari
                For Each HpcRow As DocumentModel.HazardsPotentialConsequencesRow In currentHtRow.GetHazardsPotentialConsequencesRows()
                    ' Creo oggetto Item e lo associo all'oggetto corrente
                    Me.CheckedListBoxHPC.Items.Add(New TellerioItem(HpcRow.HPC_Id, HpcRow.HPC_Description))
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the four check lists from the working dataset. Tasks and zones carry their numeric id
    ''' as Codice. Exposed persons and lifecycle phases carry their title as both code and text,
    ''' which matches the string references saved in EP_HZ and LP_HZ.
    ''' </summary>
    Private Sub CaricaElencoVociInCheckedListBox()

        With Doc.WorkingDataSet

            Me.cklbTasks.Items.Clear()
            For Each row As DocumentModel.TaskRow In .Task.Rows
                Me.cklbTasks.Items.Add(New TellerioItem(row.TK_Id, row.TK_Description))
            Next

            Me.cklbDangerousZones.Items.Clear()
            For Each row As DocumentModel.DangerousZonesRow In .DangerousZones.Rows
                Me.cklbDangerousZones.Items.Add(New TellerioItem(row.DZ_Id, row.DZ_Description))
            Next

            Me.cklbExposedPersons.Items.Clear()
            For Each row As DocumentModel.ExposedPersonsRow In .ExposedPersons.Rows
                ' Keyed by title, not by a numeric id.
                Me.cklbExposedPersons.Items.Add(New TellerioItem(row.EP_Title, row.EP_Title))
            Next

            Me.cklbMachineLifeciclePhases.Items.Clear()
            For Each row As DocumentModel.MachineLifeCiclePhasesRow In .MachineLifeCiclePhases.Rows
                Me.cklbMachineLifeciclePhases.Items.Add(New TellerioItem(row.MLCP_Title, row.MLCP_Title))
            Next

        End With

    End Sub

    ''' <summary>
    ''' For an existing hazard, an item is checked exactly when some HPC_HZ link row of the hazard
    ''' references its Codice. A new record keeps the unchecked list that CaricaElencoHPC just
    ''' built.
    ''' </summary>
    Private Sub ImpostaElencoHPC()
        ' Se è una modifica di record
        If Not IsNothing(Me.CurrentHzRow) Then
            ' Imposta HPC (Potentials Consequences)
            For i As Integer = 0 To Me.CheckedListBoxHPC.Items.Count - 1
                Dim checked As Boolean = False
                For Each rowHPC_HZ As DocumentModel.HPC_HZRow In Me.CurrentHzRow.GetHPC_HZRows
                    If CType(Me.CheckedListBoxHPC.Items(i), TellerioItem).Codice = rowHPC_HZ.HPC_IdRef Then
                        checked = True
                    End If
                Next
                Me.CheckedListBoxHPC.SetItemChecked(i, checked)
            Next

        End If

    End Sub

    ''' <summary>
    ''' For an existing hazard, TASKS mode checks the linked tasks and then derives the zone, person
    ''' and phase checks from those tasks, not from the hazard's own links. LISTS mode unchecks
    ''' every task and restores the hazard's own DZ, EP and LP links.
    ''' </summary>
    Private Sub ImpostaVociInCheckedListBox()
        ' Se è una modifica di record
        If Not IsNothing(Me.CurrentHzRow) Then

            Select Case Me.CurrentHzCheckMode

                Case "TASKS" ' *** Carica gli elenchi da Attività

                    ' Imposta TK (in base ai dati della riga corrente)
                    For i As Integer = 0 To Me.cklbTasks.Items.Count - 1
                        Dim checked As Boolean = False
                        For Each rowTK_HZ As DocumentModel.TK_HZRow In Me.CurrentHzRow.GetTK_HZRows
                            If CType(Me.cklbTasks.Items(i), TellerioItem).Codice = rowTK_HZ.TK_IdRef Then
                                checked = True
                            End If
                        Next
                        Me.cklbTasks.SetItemChecked(i, checked)
                    Next

                    ' Recomputes the three derived lists from the tasks just checked.
                    AggiornaSelezionaDzEpLp()

                Case "LISTS"

                    For i As Integer = 0 To Me.cklbTasks.Items.Count - 1
                        Me.cklbTasks.SetItemChecked(i, False)
                    Next

                    ' Imposta DZ
                    For i As Integer = 0 To Me.cklbDangerousZones.Items.Count - 1
                        Dim checked As Boolean = False
                        For Each rowDZ_HZ As DocumentModel.DZ_HZRow In Me.CurrentHzRow.GetDZ_HZRows
                            If CType(Me.cklbDangerousZones.Items(i), TellerioItem).Codice = rowDZ_HZ.DZ_IdRef Then
                                checked = True
                            End If
                        Next
                        Me.cklbDangerousZones.SetItemChecked(i, checked)
                    Next

                    ' Imposta EP
                    For i As Integer = 0 To Me.cklbExposedPersons.Items.Count - 1
                        Dim checked As Boolean = False
                        For Each rowEP_HZ As DocumentModel.EP_HZRow In Me.CurrentHzRow.GetEP_HZRows
                            If CType(Me.cklbExposedPersons.Items(i), TellerioItem).Codice = rowEP_HZ.EP_IdRef Then
                                checked = True
                            End If
                        Next
                        Me.cklbExposedPersons.SetItemChecked(i, checked)
                    Next

                    ' Imposta LP
                    For i As Integer = 0 To Me.cklbMachineLifeciclePhases.Items.Count - 1
                        Dim checked As Boolean = False
                        For Each rowLP_HZ As DocumentModel.LP_HZRow In Me.CurrentHzRow.GetLP_HZRows
                            If CType(Me.cklbMachineLifeciclePhases.Items(i), TellerioItem).Codice = rowLP_HZ.LP_IdRef Then
                                checked = True
                            End If
                        Next
                        Me.cklbMachineLifeciclePhases.SetItemChecked(i, checked)
                    Next

                Case Else
                    Throw New Exception("HZ_Editor.ImpostaVociInCheckedListBox() - CurrentHzCheckMode [INVALID]")

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Records the mode in Command and sets which controls can be used. The type and origin combos
    ''' are disabled in all four modes. View and delete also lock every editing control.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal openMode As OpenFormMode)

        ' Salva comando richiesto
        Me.Command = openMode

        ' Abilita elementi a seconda dei casi
        Select Case openMode
            Case OpenFormMode.Visualizza
                Me.cmbHazardType.Enabled = False
                Me.cmbHazardOriginType.Enabled = False
                Me.tbxHazardDescription.Enabled = False
                Me.groupHPC.Enabled = False
                Me.TabTkHzPeLp.Enabled = False
                Me.rbtElencoMansioni.Enabled = False
                Me.rbtSelezionaLibera.Enabled = False
                Me.TableLayoutPanel2.Enabled = False
                Me.labComand.Text = MyDict.GetString("RecordView")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = False
            ' New and edit enable the same controls and differ only in the caption.
            Case OpenFormMode.Nuovo ' NUOVO
                Me.cmbHazardType.Enabled = False
                Me.cmbHazardOriginType.Enabled = False
                Me.tbxHazardDescription.Enabled = True
                Me.groupHPC.Enabled = True
                Me.TabTkHzPeLp.Enabled = True
                Me.rbtElencoMansioni.Enabled = True
                Me.rbtSelezionaLibera.Enabled = True
                Me.TableLayoutPanel2.Enabled = True
                Me.labComand.Text = MyDict.GetString("RecordInsert")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
            Case OpenFormMode.Modifica ' MODIFICA
                Me.cmbHazardType.Enabled = False
                Me.cmbHazardOriginType.Enabled = False
                Me.tbxHazardDescription.Enabled = True
                Me.groupHPC.Enabled = True
                Me.TabTkHzPeLp.Enabled = True
                Me.rbtElencoMansioni.Enabled = True
                Me.rbtSelezionaLibera.Enabled = True
                Me.TableLayoutPanel2.Enabled = True
                Me.labComand.Text = MyDict.GetString("RecordEdit")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
            Case OpenFormMode.Elimina ' ELIMINA
                Me.cmbHazardType.Enabled = False
                Me.cmbHazardOriginType.Enabled = False
                Me.tbxHazardDescription.Enabled = False
                Me.groupHPC.Enabled = False
                Me.TabTkHzPeLp.Enabled = False
                Me.rbtElencoMansioni.Enabled = False
                Me.rbtSelezionaLibera.Enabled = False
                Me.TableLayoutPanel2.Enabled = False
                Me.labComand.Text = MyDict.GetString("RecordRemove")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Returns "DONE", "ABORTED" or a localized error text. The initial " - " is overwritten in
    ''' every branch.
    ''' </summary>
    Private Function EseguiComando() As String

        Dim result As String = " - "

        Select Case Command
            Case OpenFormMode.Visualizza
                result = "DONE"
            Case OpenFormMode.Nuovo
                If SalvaCurrentHz() Then
                    result = "DONE"
                Else
                    ' A False from SalvaCurrentHz can mean a duplicate or an exception that was
                    ' already notified; both get this same message.
                    result = MyDict.GetString("ErrorDuplicatedData") ' Elemento già esistente o parametri obbligatori non indicati
                End If
            Case OpenFormMode.Modifica
                If SalvaCurrentHz() Then
                    result = "DONE"
                Else
                    result = MyDict.GetString("ErrorDuplicatedData") ' Elemento già esistente o parametri obbligatori non indicati
                End If
            Case OpenFormMode.Elimina
                ' The default button is No, so pressing Enter declines the delete and yields
                ' "ABORTED".
                If MessageBox.Show(MyDict.GetString("ConfirmRemove"), MyDict.WARNING(), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If EliminaCurrentHz() Then
                        result = "DONE"
                    Else
                        result = MyDict.GetString("ErrorUnremovableData") ' Elemento non eliminabile
                    End If
                Else
                    result = "ABORTED"
                End If
            Case Else
                ' Any other mode is reported by its enum name followed by a localized error text.
                result = Me.Command.ToString() & MyDict.GetString("ErrorInvalidOption")
        End Select

        Return result

    End Function

    ''' <summary>
    ''' Refuses duplicates first. A new save creates the hazard row; every save then rewrites the
    ''' hazard's fields and replaces all its link rows with the currently checked items. TASKS mode
    ''' saves only task links, and LISTS mode saves only zone, person and phase links.
    ''' </summary>
    Private Function SalvaCurrentHz() As Boolean

        ' Verifica se esiste un record che ha gli stessi valori
        If EsisteRecordConCampiUguali() Then Return False

        Try
            If Me.Command = OpenFormMode.Nuovo Then
                Dim newHzRow As DocumentModel.HazardsRow = DocumentModel.Hazards.NewHazardsRow
                ' Rem Before:
                Static remBefRow As DocumentModel.RiskEstimationMatrixRow = Doc.WorkingDataSet.RiskEstimationMatrix.FindByREM_Id(0)
                Static shValue As Double = Doc.WorkingDataSet.SaverityOfHarm.FindBySH_Id(remBefRow.REM_SH_Ref).SH_Value
                Static xpValue As Double = Doc.WorkingDataSet.ExposureOfPerson.FindByXP_Id(remBefRow.REM_XP_Ref).XP_Value
                Static ohValue As Double = Doc.WorkingDataSet.OccuranceOdHazardousEvent.FindByOH_Id(remBefRow.REM_OH_Ref).OH_Value
                Static ahValue As Double = Doc.WorkingDataSet.PossibilityOfAvoidHarm.FindByAH_Id(remBefRow.REM_AH_Ref).AH_Value

                If Not IsNothing(remBefRow) Then
                    newHzRow.HZ_RemBeforeID = remBefRow.REM_Id
                    newHzRow.HZ_RemBeforeSHValue = shValue
                    newHzRow.HZ_RemBeforeXPValue = xpValue
                    newHzRow.HZ_RemBeforeOHValue = ohValue
                    newHzRow.HZ_RemBeforeAHValue = ahValue
                    newHzRow.HZ_RemBeforeValue = remBefRow.REM_EstimationValue
                    newHzRow.HZ_RemBeforeDescription = remBefRow.REM_Description
                    '*** Sarà la OS hazard (nella B.conoscitiva) a modificare questa stima dopo aver identificato e applicato le misure di Ps
                    ' Rem After: per ora impostata come Rem Before
                    newHzRow.HZ_RemAfterID = remBefRow.REM_Id
                    newHzRow.HZ_RemAfterSHValue = shValue
                    newHzRow.HZ_RemAfterXPValue = xpValue
                    newHzRow.HZ_RemAfterOHValue = ohValue
                    newHzRow.HZ_RemAfterAHValue = ahValue
                    newHzRow.HZ_RemAfterValue = remBefRow.REM_EstimationValue
                    newHzRow.HZ_RemAfterDescription = remBefRow.REM_Description
                End If

                ' The row is added before the link rows below, which copy its HZ_Id.
                Me.DocumentModel.Hazards.Rows.Add(newHzRow)

                Me.CurrentHzRow = newHzRow

            End If

            Me.CurrentHzRow.HZ_HazardDescription = Me.tbxHazardDescription.Text
            Me.CurrentHzRow.HZ_OtherHPC = Me.tbxOtherHPC.Text
            Me.CurrentHzRow.HZ_HO_IdRef = Me.cmbHazardOriginType.SelectedValue
            ' The origin description is cleared on every save, whatever it held before.
            Me.CurrentHzRow.SetHZ_OriginDescriptionNull()
            Me.CurrentHzRow.HZ_CheckMode = Me.CurrentHzCheckMode

            ' *** Aggiorno l'elenco degli Potential Consequences
            For Each row As DocumentModel.HPC_HZRow In Me.CurrentHzRow.GetHPC_HZRows()
                row.Delete()
            Next

            ' Salva i nuovi Potential Consequences impostati in chkListBox
            For Each item As TellerioItem In Me.CheckedListBoxHPC.CheckedItems
                Dim newHPC_HZRow As DocumentModel.HPC_HZRow = Doc.WorkingDataSet.HPC_HZ.NewHPC_HZRow
                newHPC_HZRow.HZ_IdRef = Me.CurrentHzRow.HZ_Id
                newHPC_HZRow.HPC_IdRef = CInt(item.Codice)
                Doc.WorkingDataSet.HPC_HZ.AddHPC_HZRow(newHPC_HZRow)
            Next

            '*** Aggiorno le connessioni con gli altri elementi
            ' Aggiorna le mansioni legate alla pericolosità, se metodo è quello da Attività
            For Each row As DocumentModel.TK_HZRow In Me.CurrentHzRow.GetTK_HZRows()
                row.Delete()
            Next

            For Each row As DocumentModel.DZ_HZRow In Me.CurrentHzRow.GetDZ_HZRows()
                row.Delete()
            Next

            For Each row As DocumentModel.EP_HZRow In Me.CurrentHzRow.GetEP_HZRows()
                row.Delete()
            Next

            For Each row As DocumentModel.LP_HZRow In Me.CurrentHzRow.GetLP_HZRows()
                row.Delete()
            Next

            Select Case Me.CurrentHzCheckMode
                Case "TASKS"
                    ' *** Salva solo gli Attività
                    For Each item As TellerioItem In Me.cklbTasks.CheckedItems
                        Dim newTK_HZRow As DocumentModel.TK_HZRow = Doc.WorkingDataSet.TK_HZ.NewTK_HZRow
                        newTK_HZRow.HZ_IdRef = Me.CurrentHzRow.HZ_Id
                        newTK_HZRow.TK_IdRef = CInt(item.Codice)
                        Doc.WorkingDataSet.TK_HZ.AddTK_HZRow(newTK_HZRow)
                    Next

                Case "LISTS"
                    ' *** Salva elenchi (Zone Perlcolose, Persone Esposte, Fasi ciclo di vita)
                    For Each item As TellerioItem In Me.cklbDangerousZones.CheckedItems
                        Dim newDZ_HZRow As DocumentModel.DZ_HZRow = Doc.WorkingDataSet.DZ_HZ.NewDZ_HZRow
                        newDZ_HZRow.HZ_IdRef = Me.CurrentHzRow.HZ_Id
                        newDZ_HZRow.DZ_IdRef = CInt(item.Codice)
                        Doc.WorkingDataSet.DZ_HZ.AddDZ_HZRow(newDZ_HZRow)
                    Next

                    For Each item As TellerioItem In Me.cklbExposedPersons.CheckedItems
                        Dim newEP_HZRow As DocumentModel.EP_HZRow = Doc.WorkingDataSet.EP_HZ.NewEP_HZRow
                        newEP_HZRow.HZ_IdRef = Me.CurrentHzRow.HZ_Id
                        ' Exposed persons and phases are referenced by their title string,
                        ' converted here with CStr.
                        newEP_HZRow.EP_IdRef = CStr(item.Codice)
                        Doc.WorkingDataSet.EP_HZ.AddEP_HZRow(newEP_HZRow)
                    Next

                    For Each item As TellerioItem In Me.cklbMachineLifeciclePhases.CheckedItems
                        Dim newLP_HZRow As DocumentModel.LP_HZRow = Doc.WorkingDataSet.LP_HZ.NewLP_HZRow
                        newLP_HZRow.HZ_IdRef = Me.CurrentHzRow.HZ_Id
                        newLP_HZRow.LP_IdRef = CStr(item.Codice)
                        Doc.WorkingDataSet.LP_HZ.AddLP_HZRow(newLP_HZRow)
                    Next

                Case Else
                    Throw New Exception("HZ_Editor.SalvaCurrentHz() - CurrentHzCheckMode [INVALID]")

            End Select

            Return True

        Catch ex As Exception
            ' Any failure in the block, the invalid-mode throw included, is shown and returns False;
            ' a hazard row created in this attempt is removed again.
            If Me.Command = OpenFormMode.Nuovo AndAlso Not IsNothing(Me.CurrentHzRow) Then
                Me.CurrentHzRow.Delete()
                Me.CurrentHzRow = Nothing
            End If
            BugsController.ShowNotification(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns False when there is no row, or when Delete raises InvalidConstraintException;
    ''' EseguiComando shows ErrorUnremovableData for that. Any other exception leaves this method
    ''' unhandled.
    ''' </summary>
    Private Function EliminaCurrentHz() As Boolean

        ' Verifica che esista il record corrente
        If IsNothing(Me.CurrentHzRow) Then Return False

        Try
            Me.CurrentHzRow.Delete()
            Return True

        Catch ex As System.Data.InvalidConstraintException
            ' Cancellazione non avvenuta
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reports a duplicate when another hazard has the same origin id and the same description. The
    ''' comparison ignores case under Option Compare Text, so "Noise" and "noise" under origin 5
    ''' clash. When editing, the hazard's own row is skipped.
    ''' </summary>
    Private Function EsisteRecordConCampiUguali() As Boolean

        For Each row As DocumentModel.HazardsRow In Me.DocumentModel.Hazards.Rows
            If row.HZ_HO_IdRef = Me.cmbHazardOriginType.SelectedValue AndAlso (IsNothing(Me.CurrentHzRow) OrElse Me.CurrentHzRow.HZ_Id <> row.HZ_Id) Then
                If Me.tbxHazardDescription.Text = row.HZ_HazardDescription Then
                    ' Trovato record con campi uguali
                    Return True
                End If
            End If
        Next

        ' Indica che non trovato record uguale
        Return False

    End Function

    ''' <summary>
    ''' Both radios share this handler, which runs for the one being unchecked as well as the one
    ''' being checked. In each case it follows rbtElencoMansioni.Checked.
    ''' </summary>
    Private Sub rbtSelezioneElenchi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtElencoMansioni.CheckedChanged, rbtSelezionaLibera.CheckedChanged

        If rbtElencoMansioni.Checked Then

            TabTkHzPeLp.SelectedTab = TabTk

            Me.cklbTasks.Enabled = True

            Me.cklbDangerousZones.Enabled = False
            Me.cklbExposedPersons.Enabled = False
            Me.cklbMachineLifeciclePhases.Enabled = False

            Me.CurrentHzCheckMode = "TASKS"

            ' Switching to tasks immediately replaces the zone, person and phase checks with those
            ' derived from the checked tasks.
            AggiornaSelezionaDzEpLp()
        Else

            TabTkHzPeLp.SelectedTab = TabHzPeLp

            Me.cklbTasks.Enabled = False

            Me.cklbDangerousZones.Enabled = True
            Me.cklbExposedPersons.Enabled = True
            Me.cklbMachineLifeciclePhases.Enabled = True

            Me.CurrentHzCheckMode = "LISTS"
            ' Switching to lists unchecks the tasks but leaves the derived zone, person and phase
            ' checks, so the user starts editing from them.
            ClearSelectedTk()
        End If

    End Sub

    ''' <summary>
    ''' Runs when the selected item in the task list changes and recomputes the derived lists.
    ''' </summary>
    Private Sub cklbTasks_SelectedValueChanged(sender As Object, e As EventArgs) Handles cklbTasks.SelectedValueChanged

        AggiornaSelezionaDzEpLp()

    End Sub

    ''' <summary>
    ''' Clears the three lists, then checks the union of the zones, persons and phases linked to
    ''' each checked task. For example, task A with zones 1 and 2 and task B with zone 2 and person
    ''' "Operator" leave zones 1 and 2 and "Operator" checked.
    ''' </summary>
    Private Sub AggiornaSelezionaDzEpLp()

        ClearSelectedDz()
        ClearSelectedEp()
        ClearSelectedLp()

        For Each tkItem As TellerioItem In Me.cklbTasks.CheckedItems
            Dim currentTkRow As DocumentModel.TaskRow = DocumentModel.Task.FindByTK_Id(CInt(tkItem.Codice))
            AggiungiDzDaTask(currentTkRow)
            AggiungiEpDaTask(currentTkRow)
            AggiungiLpDaTask(currentTkRow)
        Next

    End Sub

    ''' <summary>
    ''' Only ever sets checks, never clears them, so repeated calls accumulate;
    ''' AggiornaSelezionaDzEpLp clears the list first.
    ''' </summary>
    Private Sub AggiungiDzDaTask(ByRef currentTkRow As DocumentModel.TaskRow)
        For i As Integer = 0 To Me.cklbDangerousZones.Items.Count - 1
            For Each dz_tkRow As DocumentModel.DZ_TKRow In currentTkRow.GetDZ_TKRows
                If CType(Me.cklbDangerousZones.Items(i), TellerioItem).Codice = dz_tkRow.DZ_IdRef Then
                    Me.cklbDangerousZones.SetItemChecked(i, True)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same matching as for zones, comparing against the title strings in EP_TK.
    ''' </summary>
    Private Sub AggiungiEpDaTask(ByRef currentTkRow As DocumentModel.TaskRow)
        For i As Integer = 0 To Me.cklbExposedPersons.Items.Count - 1
            For Each ep_tkRow As DocumentModel.EP_TKRow In currentTkRow.GetEP_TKRows
                If CType(Me.cklbExposedPersons.Items(i), TellerioItem).Codice = ep_tkRow.EP_IdRef Then
                    Me.cklbExposedPersons.SetItemChecked(i, True)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same matching as for zones, comparing against the title strings in LP_TK.
    ''' </summary>
    Private Sub AggiungiLpDaTask(ByRef currentTkRow As DocumentModel.TaskRow)
        For i As Integer = 0 To Me.cklbMachineLifeciclePhases.Items.Count - 1
            For Each lp_tkRow As DocumentModel.LP_TKRow In currentTkRow.GetLP_TKRows
                If CType(Me.cklbMachineLifeciclePhases.Items(i), TellerioItem).Codice = lp_tkRow.LP_IdRef Then
                    Me.cklbMachineLifeciclePhases.SetItemChecked(i, True)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Unchecks every item of the list; the three helpers below do the same for the zone, person
    ''' and phase lists.
    ''' </summary>
    Private Sub ClearSelectedTk()

        For i As Integer = 0 To Me.cklbTasks.Items.Count - 1
            Me.cklbTasks.SetItemChecked(i, False)
        Next

    End Sub

    Private Sub ClearSelectedDz()

        For i As Integer = 0 To Me.cklbDangerousZones.Items.Count - 1
            Me.cklbDangerousZones.SetItemChecked(i, False)
        Next

    End Sub

    Private Sub ClearSelectedEp()

        For i As Integer = 0 To Me.cklbExposedPersons.Items.Count - 1
            Me.cklbExposedPersons.SetItemChecked(i, False)
        Next

    End Sub

    Private Sub ClearSelectedLp()

        For i As Integer = 0 To Me.cklbMachineLifeciclePhases.Items.Count - 1
            Me.cklbMachineLifeciclePhases.SetItemChecked(i, False)
        Next

    End Sub

End Class
