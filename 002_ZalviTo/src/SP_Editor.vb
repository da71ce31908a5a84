' Runs a modal dialog that views, inserts, edits or deletes one safety procedure under a given
' hazard in the document's working dataset. OpenDialog stores the document, table, mode and hazard
' row, then resolves the target row, fills the text boxes and sets which controls are editable
' before showing the form. On OK, EseguiComando dispatches on the mode to save or delete and
' returns "DONE", "ABORTED" or a message, which the OK handler shows while keeping the dialog
' open. Option Compare Text makes each string = comparison here case-insensitive, including the
' duplicate checks.
Option Compare Text

Public Class SP_Editor
    Private Doc As Vm3_Document
    Private SpTable As Zalvito.Lib.DocumentModel.SafetyProceduresDataTable
    ''' <summary>
    ''' Can change after OpenDialog sets it: ImpostaCurrentRow switches it to Nuovo when the
    ''' requested row is not found, and every later step reads the updated value.
    ''' </summary>
    Private FormMode As OpenFormMode
    Private SpTitle As String
    Private CurrentHzRow As Zalvito.Lib.DocumentModel.HazardsRow
    Private CurrentSpRow As Zalvito.Lib.DocumentModel.SafetyProceduresRow

    '****************************************************************************************************************************************
#Region "Costruttore"

    Public Sub New()
        Try
            ' Chiamata richiesta da Progettazione Windows Form.
            Me.InitializeComponent()
            tbxSpTitle.SetCorrettoreOrtografico(Zalvito.NHunspellControls.CorrettoreOrtografico.GetInstance)
            tbxSpExtDescription.SetCorrettoreOrtografico(Zalvito.NHunspellControls.CorrettoreOrtografico.GetInstance)  ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
#End Region

#Region "ImpostaVisibileDialog"

    ''' <summary>
    ''' The call order matters: ImpostaCurrentRow must run first, because ImpostaControlli and
    ''' AbilitaControlli read the resolved row and the possibly changed mode. spId is used only
    ''' outside Nuovo mode. If setup throws, the form is never shown and Abort is returned.
    ''' </summary>
    Public Function OpenDialog(ByRef doc As Vm3_Document,
                               cmd As OpenFormMode,
                               ByRef cHzRow As Zalvito.Lib.DocumentModel.HazardsRow,
                               Optional spId As Integer = -1) As DialogResult
        Try
            Me.Doc = doc
            Me.SpTable = doc.WorkingDataSet.SafetyProcedures
            Me.FormMode = cmd
            Me.CurrentHzRow = cHzRow
            ImpostaCurrentRow(spId)
            ImpostaControlli()
            AbilitaControlli()
            Return ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function

#End Region

#Region "ControlliFromEventi"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A blank title stops here before any save or delete, and the dialog stays open.
        If Me.tbxSpTitle.Text = "" Then
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), Me.labSpTitle.Text),
                            MyDict.WARNING(),
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim risultato As String = EseguiComando()
        ' Any result other than "DONE" or "ABORTED" is treated as a message to display, so the
        ' form stays open and the user can correct the input or cancel.
        Select Case risultato
            Case Is = "DONE"
                '***********************eseguito tutto************
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case Is = "ABORTED"
                '***********************abortito??***************
            Case Else
                '***********************esce qualcosa di strano***
                MessageBox.Show(risultato,
                                MyDict.WARNING(),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Subs"

    Private Sub ImpostaCurrentRow(spId As Integer)
        Select Case Me.FormMode
            Case Is = OpenFormMode.Nuovo
                ' The new row stays detached until SalvaCurrentRR adds it to the table, so
                ' cancelling leaves the table unchanged. This branch expects a hazard row, whereas
                ' the fallback below allows Nothing.
                Me.CurrentSpRow = SpTable.NewSafetyProceduresRow
                Me.CurrentSpRow.SP_HZ_IdRef = Me.CurrentHzRow.HZ_Id
            Case OpenFormMode.Visualizza, OpenFormMode.Modifica, OpenFormMode.Elimina
                ' FindBySP_Id gives Nothing when no row has that key. For example, Modifica with
                ' the default spId of -1 ends up in insert mode after the warning.
                Me.CurrentSpRow = SpTable.FindBySP_Id(spId)
                If IsNothing(Me.CurrentSpRow) Then
                    MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.FormMode = OpenFormMode.Nuovo
                    Me.CurrentSpRow = SpTable.NewSafetyProceduresRow
                    If Not IsNothing(Me.CurrentHzRow) Then
                        Me.CurrentSpRow.SP_HZ_IdRef = Me.CurrentHzRow.HZ_Id
                    End If
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub ImpostaControlli()
        Select Case FormMode
            Case Is = OpenFormMode.Nuovo
                tbxSpTitle.Text = ""
                tbxSpExtDescription.Text = ""
            Case Is = OpenFormMode.Modifica
                tbxSpTitle.Text = CurrentSpRow.SP_Title
                tbxSpExtDescription.Text = CurrentSpRow.SP_ExtDescription
            Case Is = OpenFormMode.Elimina
                tbxSpTitle.Text = CurrentSpRow.SP_Title
                tbxSpExtDescription.Text = CurrentSpRow.SP_ExtDescription
            Case Is = OpenFormMode.Visualizza
                tbxSpTitle.Text = CurrentSpRow.SP_Title
                tbxSpExtDescription.Text = CurrentSpRow.SP_ExtDescription
        End Select
        tbxSpTitle.CheckAll()
    End Sub

    Private Sub AbilitaControlli()
        Select Case Me.FormMode
            Case Is = OpenFormMode.Visualizza
                tbxSpTitle.ReadOnly = True
                tbxSpExtDescription.ReadOnly = True
                Me.labComand.Text = MyDict.GetString("RecordView")
                OK_Button.Enabled = True
                ' In view mode only OK is usable, and EseguiComando returns "DONE" for Visualizza,
                ' so OK simply closes with DialogResult.OK.
                Cancel_Button.Enabled = False
            Case Is = OpenFormMode.Nuovo
                tbxSpTitle.ReadOnly = False
                tbxSpExtDescription.ReadOnly = False
                Me.labComand.Text = MyDict.GetString("RecordInsert")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
            Case Is = OpenFormMode.Modifica
                tbxSpTitle.ReadOnly = False
                tbxSpExtDescription.ReadOnly = False
                Me.labComand.Text = MyDict.GetString("RecordEdit")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
            Case Is = OpenFormMode.Elimina
                tbxSpTitle.ReadOnly = True
                tbxSpExtDescription.ReadOnly = True
                Me.labComand.Text = MyDict.GetString("RecordRemove")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Validation runs before any field is written, so a rejected entry leaves the row untouched.
    ''' An edited row is already in the table, so the assignments update it in place. Only a Nuovo
    ''' row is added here. Any exception, such as a constraint failure on add, returns False, and
    ''' EseguiComando reports this as duplicated data.
    ''' </summary>
    Private Function SalvaCurrentRR() As Boolean
        If Me.ConvalidaDatiInseriti = False Then
            Return False
        End If
        Try
            Me.CurrentSpRow.SP_Title = tbxSpTitle.Text
            Me.CurrentSpRow.SP_ExtDescription = tbxSpExtDescription.Text
            If Me.FormMode = OpenFormMode.Nuovo Then
                SpTable.AddSafetyProceduresRow(CurrentSpRow)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function EliminaCurrentRR() As Boolean
        If IsNothing(CurrentSpRow) Then Return False
        Try
            ' On a row that belongs to the table, this marks it Deleted rather than removing it
            ' outright. Only a constraint exception is turned into False; other exceptions are not
            ' caught here.
            CurrentSpRow.Delete()
            Return True
        Catch ex As Data.InvalidConstraintException
            Return False
        End Try
    End Function

#End Region


#Region "Funzioni"
    ''' <summary>
    ''' "DONE" and "ABORTED" are fixed markers that OK_Button_Click compares against. Every other
    ''' return is a localized message meant for display. An unexpected mode yields its name followed
    ''' by the invalid-option text.
    ''' </summary>
    Private Function EseguiComando() As String
        Select Case Me.FormMode
            Case Is = OpenFormMode.Visualizza
                Return "DONE"
            Case Is = OpenFormMode.Nuovo, OpenFormMode.Modifica
                If Me.SalvaCurrentRR = True Then
                    Return "DONE"
                Else
                    Return MyDict.GetString("ErrorDuplicatedData")
                End If
            Case Is = OpenFormMode.Elimina
                ' The second button, No, is the default, so pressing Enter does not delete the
                ' row.
                Dim risposta As DialogResult = MessageBox.Show(MyDict.GetString("ConfirmRemove"),
                                                               MyDict.WARNING(),
                                                               MessageBoxButtons.YesNo,
                                                               MessageBoxIcon.Question,
                                                               MessageBoxDefaultButton.Button2)
                If risposta = Windows.Forms.DialogResult.Yes Then
                    If Me.EliminaCurrentRR() = True Then

                        Return "DONE"
                    Else
                        Return MyDict.GetString("ErrorUnremovableData")
                    End If
                Else
                    Return "ABORTED"
                End If
            Case Else
                Return FormMode.ToString() + MyDict.GetString("ErrorInvalidOption")
        End Select
    End Function

    ''' <summary>
    ''' Rejects the entry if the title or a non-blank description equals that of any other procedure under
    ''' the same hazard. The row being edited is skipped by its SP_Id, so saving an edit unchanged
    ''' passes. Procedures of other hazards are not checked.
    ''' </summary>
    Private Function ConvalidaDatiInseriti() As Boolean
        For Each SpRow In Me.CurrentHzRow.GetSafetyProceduresRows
            If Not (Me.CurrentSpRow.SP_Id = SpRow.SP_Id) Then
                ' Under Option Compare Text, a typed title "Guanti" matches an existing "guanti",
                ' so the entry is rejected.
                If Me.tbxSpTitle.Text = SpRow.SP_Title Then Return False
                If Me.tbxSpExtDescription.Text <> "" AndAlso Me.tbxSpExtDescription.Text = SpRow.SP_ExtDescription Then Return False
            End If
        Next
        Return True
    End Function

#End Region
End Class
