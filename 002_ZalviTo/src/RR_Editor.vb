' A modal dialog that views, inserts, edits or deletes one residual-risk row under a given hazard
' row, and the risk's links to potential consequences. OpenDialog stores the document, table, mode
' and hazard row, then calls ImpostaCurrentRow, ImpostaControlli and AbilitaControlli, in that
' order, before showing the form. The OK button runs EseguiComando. It either saves the risk
' (duplicate check, field copy, then replacing the HPC_RR link rows with the checked items) or
' deletes it (the link rows first, then the risk). EseguiComando reports the outcome as "DONE",
' "ABORTED" or a message to display, and Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports ZalviTo.[Lib]

Public Class RR_Editor

#Region "Dichiarazioni"

    Dim Doc As Vm3_Document = Nothing
    ''' <summary>
    ''' Set by OpenDialog from the document's working dataset, so it is only valid once the dialog
    ''' is opened.
    ''' </summary>
    Dim RrTable As DocumentModel.ResidualRisksDataTable = Nothing
    ''' <summary>
    ''' ImpostaCurrentRow can change this to Nuovo, and later steps branch on it.
    ''' </summary>
    Dim FormMode As OpenFormMode
    Dim RrTitle As String

    ''' <summary>
    ''' This row must have an origin row and a type row above it, because the consequence list is
    ''' built by walking up through both.
    ''' </summary>
    Private CurrentHzRow As DocumentModel.HazardsRow
    Private CurrentRrRow As DocumentModel.ResidualRisksRow

#End Region

    ''' <summary>
    ''' The spell checker from GetInstance is attached to the description and other-consequences
    ''' boxes; a failure is reported, not thrown, so construction still completes.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            tbxRrDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance())
            tbxOtherHPC.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance())
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    ''' <summary>
    ''' rrId is only used for view, edit and delete; in Nuovo the default -1 is ignored. Any
    ''' exception before the form is shown is reported and returns Abort.
    ''' </summary>
    Public Function OpenDialog(
            ByRef doc As Vm3_Document,
            ByVal cmd As OpenFormMode,
            ByRef cHzRow As DocumentModel.HazardsRow,
            Optional rrId As Integer = -1
            ) As DialogResult
        Try
            Me.Doc = doc
            Me.RrTable = doc.WorkingDataSet.ResidualRisks
            Me.FormMode = cmd
            Me.CurrentHzRow = cHzRow
            ' ImpostaCurrentRow must run first because it may switch FormMode to Nuovo, and the
            ' two calls after it read FormMode.
            ImpostaCurrentRow(rrId)
            ImpostaControlli()
            AbilitaControlli()
            Return Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function


    ''' <summary>
    ''' Only an exactly empty description is refused; a description of spaces passes this check.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Verifica se sono stati inseriti i dati principali
        If tbxRrDescription.Text = "" Then
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), labEpTitle.Text),
                            MyDict.WARNING(),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return
        Else
            ' "DONE" closes with OK, "ABORTED" keeps the form open silently, and any other string
            ' is treated as a message and leaves the form open for correction.
            Dim sCmd As String = EseguiComando()
            Select Case sCmd
                Case "DONE"
                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                ' The user declined the deletion, or a failed save was already reported, so the
                ' dialog stays open with no message.
                Case "ABORTED"
                Case Else
                    MessageBox.Show(sCmd, MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' In view mode this button is disabled, so OK is the way out there.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' A new row is created detached and linked to the hazard; it enters the table only when
    ''' SalvaCurrentRR succeeds.
    ''' </summary>
    Private Sub ImpostaCurrentRow(rrId As Integer)
        Select Case FormMode
            Case OpenFormMode.Nuovo
                CurrentRrRow = RrTable.NewResidualRisksRow()
                CurrentRrRow.RR_HZ_IdRef = CurrentHzRow.HZ_Id

            Case OpenFormMode.Visualizza, OpenFormMode.Modifica, OpenFormMode.Elimina
                ' If the primary-key lookup fails, the user is warned and the dialog falls back to
                ' inserting a new risk instead of showing a missing one.
                CurrentRrRow = RrTable.FindByRR_Id(rrId)
                If IsNothing(CurrentRrRow) Then
                    MessageBox.Show(MyDict.GetString("ErrorNewInsert"),
                                    MyDict.WARNING(),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)
                    FormMode = OpenFormMode.Nuovo
                    CurrentRrRow = RrTable.NewResidualRisksRow()
                    CurrentRrRow.RR_HZ_IdRef = CurrentHzRow.HZ_Id
                End If
        End Select
    End Sub

    Private Sub ImpostaControlli()
        Select Case FormMode
            Case OpenFormMode.Nuovo
                tbxRrDescription.Text = String.Empty
                tbxOtherHPC.Text = String.Empty
                tbxWarnings.Text = String.Empty
                LoadRrHpcParentConnections()
            Case OpenFormMode.Visualizza, OpenFormMode.Modifica, OpenFormMode.Elimina
                tbxRrDescription.Text = CurrentRrRow.RR_Description
                tbxOtherHPC.Text = CurrentRrRow.RR_OtherHPC
                ' Warnings is the only nullable field checked here; a null is shown as empty text.
                If CurrentRrRow.IsRR_WarningsNull Then
                    tbxWarnings.Text = String.Empty
                Else
                    tbxWarnings.Text = CurrentRrRow.RR_Warnings
                End If
                LoadRrHpcConnections()
        End Select
        tbxRrDescription.CheckAll()
    End Sub

    ''' <summary>
    ''' Lists every potential consequence of the hazard's type (hazard, then origin, then type) and
    ''' ticks those already linked to this risk in HPC_RR. For example, if the type has consequences
    ''' 3, 5 and 7 and the risk links only 5, just 5 is ticked.
    ''' </summary>
    Private Sub LoadRrHpcConnections()
        CheckedListBoxHPC.Items.Clear()
        '
        For Each HPCrow As DocumentModel.HazardsPotentialConsequencesRow In CType(CurrentHzRow.GetParentRow("HazardsOrigins_Hazards").GetParentRow("HazardsTypes_HazardsOrigins"), DocumentModel.HazardsTypesRow).GetHazardsPotentialConsequencesRows
            Dim ibsi As New TellerioItem(
                    HPCrow.HPC_Id,
                    HPCrow.HPC_Description
                    )
            Dim check As Boolean = False
            For Each Crow As DocumentModel.HPC_RRRow In CurrentRrRow.GetHPC_RRRows
                If Crow.HPC_IdRef = HPCrow.HPC_Id Then
                    check = True
                End If
            Next
            CheckedListBoxHPC.Items.Add(ibsi, check)
        Next
    End Sub

    ''' <summary>
    ''' For a new risk, the ticks are taken from the hazard's own HPC_HZ links, so the new risk
    ''' starts with the hazard's selection.
    ''' </summary>
    Private Sub LoadRrHpcParentConnections()
        CheckedListBoxHPC.Items.Clear()
        For Each HPCrow As DocumentModel.HazardsPotentialConsequencesRow In CType(CurrentHzRow.GetParentRow("HazardsOrigins_Hazards").GetParentRow("HazardsTypes_HazardsOrigins"), DocumentModel.HazardsTypesRow).GetHazardsPotentialConsequencesRows
            Dim ibsi As New TellerioItem(
                    HPCrow.HPC_Id,
                    HPCrow.HPC_Description
                    )
            Dim check As Boolean = False
            ' A linear scan of the hazard's links is done for each consequence, so the cost is
            ' consequences times links.
            For Each Crow As DocumentModel.HPC_HZRow In CurrentHzRow.GetHPC_HZRows()
                If Crow.HPC_IdRef = HPCrow.HPC_Id Then
                    check = True
                End If
            Next
            CheckedListBoxHPC.Items.Add(ibsi, check)
        Next
    End Sub

    ''' <summary>
    ''' View and delete lock every input. Insert and edit differ only in the label, and view is the
    ''' only mode that disables Cancel.
    ''' </summary>
    Private Sub AbilitaControlli()
        Select Case FormMode
            Case OpenFormMode.Visualizza
                tbxRrDescription.ReadOnly = True
                CheckedListBoxHPC.Enabled = False
                tbxOtherHPC.ReadOnly = True
                tbxWarnings.ReadOnly = True
                labComand.Text = MyDict.GetString("RecordView")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = False

            Case OpenFormMode.Nuovo
                tbxRrDescription.ReadOnly = False
                CheckedListBoxHPC.Enabled = True
                tbxOtherHPC.ReadOnly = False
                tbxWarnings.ReadOnly = False
                labComand.Text = MyDict.GetString("RecordInsert")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True

            Case OpenFormMode.Modifica
                tbxRrDescription.ReadOnly = False
                CheckedListBoxHPC.Enabled = True
                tbxOtherHPC.ReadOnly = False
                tbxWarnings.ReadOnly = False
                labComand.Text = MyDict.GetString("RecordEdit")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True

            Case OpenFormMode.Elimina
                tbxRrDescription.ReadOnly = True
                CheckedListBoxHPC.Enabled = False
                tbxOtherHPC.ReadOnly = True
                tbxWarnings.ReadOnly = True
                labComand.Text = MyDict.GetString("RecordRemove")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Returns False only when the description duplicates a sibling risk. Other failures throw to
    ''' EseguiComando, which reports them and keeps the dialog open.
    ''' </summary>
    Private Function SalvaCurrentRR() As Boolean
        '
        ' Effettua le verifiche preventive
        If Not ConvalidaDatiInseriti() Then
            Return False ' esce restituendo false in caso di dati non validi
        End If
        '
        Try
            CurrentRrRow.RR_Description = Me.tbxRrDescription.Text
            CurrentRrRow.RR_OtherHPC = Me.tbxOtherHPC.Text
            CurrentRrRow.RR_Warnings = Me.tbxWarnings.Text
            '
            If FormMode = OpenFormMode.Nuovo Then
                ' The row is added before the link rows are built, so they are created after it is
                ' in the table.
                RrTable.AddResidualRisksRow(CurrentRrRow)
            End If
            '
            For Each trow As DocumentModel.HPC_RRRow In CurrentRrRow.GetHPC_RRRows
                trow.Delete()
            Next
            '
            For Each item As TellerioItem In CheckedListBoxHPC.CheckedItems ' Aggiunge i dati in HPC_RR
                Dim nRow As DocumentModel.HPC_RRRow = Doc.WorkingDataSet.HPC_RR.NewHPC_RRRow
                nRow.RR_IdRef = CurrentRrRow.RR_Id
                ' The checked item's Codice is converted back to the consequence id; each checked
                ' item yields exactly one link row.
                nRow.HPC_IdRef = CInt(item.Codice)
                Doc.WorkingDataSet.HPC_RR.AddHPC_RRRow(nRow)
            Next
            Return True
        Catch ex As Exception
            ' A new risk added in this attempt is taken out again, so a retry can add it anew.
            If FormMode = OpenFormMode.Nuovo AndAlso CurrentRrRow.RowState <> DataRowState.Detached Then
                RrTable.RemoveResidualRisksRow(CurrentRrRow)
            End If
            ' Rethrown so EseguiComando reports it and answers "ABORTED".
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Link rows go first, then the risk. A constraint violation returns False, which is shown as
    ''' the unremovable-data message; other exceptions propagate.
    ''' </summary>
    Private Function EliminaCurrentRR() As Boolean
        If IsNothing(CurrentRrRow) Then
            Return False
        End If
        '
        Try
            For Each trow As DocumentModel.HPC_RRRow In CurrentRrRow.GetHPC_RRRows
                trow.Delete()
            Next
            CurrentRrRow.Delete()
            Return True
        Catch ex As System.Data.InvalidConstraintException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The result is a status word or a localized message, and OK_Button_Click relies on exactly
    ''' these two status words.
    ''' </summary>
    Private Function EseguiComando() As String
        Select Case FormMode
            Case OpenFormMode.Visualizza
                Return "DONE"
            Case OpenFormMode.Nuovo, OpenFormMode.Modifica
                Try
                    If SalvaCurrentRR() Then
                        Return "DONE"
                    Else
                        ' A False from the save means a duplicate description and is shown with
                        ' the duplicate-data message.
                        Return MyDict.GetString("ErrorDuplicatedData")
                    End If
                Catch ex As Exception
                    BugsController.ShowNotification(ex)
                    Return "ABORTED"
                End Try
            Case OpenFormMode.Elimina
                ' No is the default button, so pressing Enter cancels the deletion.
                Dim ris = MessageBox.Show(MyDict.GetString("ConfirmRemove") _
                                       , MyDict.WARNING() _
                                       , MessageBoxButtons.YesNo _
                                       , MessageBoxIcon.Question _
                                       , MessageBoxDefaultButton.Button2
                                       )
                If ris = DialogResult.Yes Then
                    If EliminaCurrentRR() Then
                        Return "DONE"
                    Else
                        Return MyDict.GetString("ErrorUnremovableData")
                    End If
                Else
                    Return "ABORTED"
                End If
            Case Else
                ' The mode name is prefixed to the message so that an unexpected mode can be
                ' identified.
                Return FormMode.ToString() & MyDict.GetString("ErrorInvalidOption")
        End Select
    End Function

    ''' <summary>
    ''' Checks only the risks of the same hazard, so the same text under another hazard is allowed.
    ''' </summary>
    Private Function ConvalidaDatiInseriti() As Boolean
        '
        ' Se oltre alla descrizione e la tipologia ci fossero altri campi onbligatori
        ' puo essere aggiunta una verifica con esito negativo, altimenti si puo evitare
        ' il controllo dei dati complessivi.
        '
        'verifica che non esista gia un valore identico
        For Each row As DocumentModel.ResidualRisksRow In CurrentHzRow.GetResidualRisksRows
            ' Skips the row being edited, so saving an unchanged description does not count as a
            ' duplicate.
            If CurrentRrRow.RR_Id <> row.RR_Id Then
                ' Text comparison applies here, so "Noise" and "noise" count as duplicates and the
                ' save returns False.
                If tbxRrDescription.Text = row.RR_Description Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
End Class
