Option Compare Text

Imports ZalviTo.Lib.DocumentModel
Imports ZalviTo.NHunspellControls

''' <summary>
''' Dialog that views, inserts, edits or removes one life-cycle phase row in the table passed by the
''' caller. Option Compare Text makes every string comparison here case-insensitive, including the
''' duplicate check and the empty-field tests.
''' </summary>
Public Class LP_Editor

    ' tabella di salvataggio dati
    Private LpTable As MachineLifeCiclePhasesDataTable

    ' parametri passati dal chiamante
    Private Comand As OpenFormMode 'Testo che descrive il comando da eseguire
    Private LpTitle As String 'Chiave del record da editare se il comando prevede la modifica

    ' oggetto che verrà utilizzato per impostare i valori dell'interfaccia utente
    Private CurrentLpRow As MachineLifeCiclePhasesRow


    ''' <summary>
    ''' Errors during setup are shown, not thrown, so the form can still be created without the
    ''' spell checker attached.
    ''' </summary>
    Public Sub New()

        Try
            ' questa chiamata è richiesta da Progettazione Windows Form.
            InitializeComponent()

            ' impostazioni per il controllo ortografico
            tbxMlcpDescription.SetCorrettoreOrtografico(CorrettoreOrtografico.GetInstance)

        Catch ex As Exception
            '' visualizza il messaggio di errore
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    ' gestione dell'apertura del documento
    Public Overloads Function OpenDialog(ByRef lpTable As MachineLifeCiclePhasesDataTable, ByVal cmd As OpenFormMode, Optional ByRef lpTitle As String = "") As DialogResult
        ' ImpostaLpRow must run first because it can switch Comand to Nuovo, and the two following
        ' steps fill and enable the controls from Comand.
        Try
            Me.LpTable = lpTable
            Me.Comand = cmd
            Me.LpTitle = lpTitle

            ' imposta l'oggetto da utilizzare per la gestione dell'interfaccia utente
            ImpostaLpRow()

            ' imposta gli elementi dell'interfaccia in base al comando
            ImpostaControlli()

            ' imposta la visualizzazione
            AbilitaControlli()

            ' esegue la maschera
            Return Me.ShowDialog()
        Catch ex As Exception
            '' visualizza il messaggio di errore
            BugsController.ShowNotification(ex)
            ' Abort tells the caller that setup failed and the dialog was never shown.
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Valida i campi inseriti nell'interfaccia utente
        If tbxMlcpTitle.Text = "" Then
            ' avvisa l'utente se il nome è stato omesso
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), labMlcpTitle.Text), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Leaving without setting DialogResult keeps the modal dialog open for correction.
            Exit Sub
        ElseIf tbxMlcpDescription.Text = "" Then
            ' avvisa l'utente se la descrizione è stata omessa
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), labMlcpDescription.Text), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' esegue il comando
        Dim Message As String = EseguiComando()
        ' Only "DONE" closes the dialog; "ABORTED" and error messages leave it open with the row
        ' untouched by the failed step.
        Select Case Message
            Case "DONE"
                ' chiude il form e segnala che tutto è andato bene
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case "ABORTED"
                'l'utente non ha confermato l'operazione quindi non deve accadere nulla
            Case Else
                ' segnala che c'è stato un errore
                MessageBox.Show(Message, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' chiude il form e segnala che l'utente ha annullato l'inserimento
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ' imposta un'oggetto della classe LP utilizzato nell'interfaccia utente in base al comando
    Private Sub ImpostaLpRow()
        Select Case Comand
            Case OpenFormMode.Nuovo
                ' crea una nuova riga con i valori predefiniti
                CurrentLpRow = LpTable.NewMachineLifeCiclePhasesRow
            Case OpenFormMode.Visualizza, OpenFormMode.Modifica, OpenFormMode.Elimina
                ' cerca la riga corrispondente nella tabella
                CurrentLpRow = LpTable.FindByMLCP_Title(LpTitle)
                ' A title that is not in the table falls back to inserting a new row rather than
                ' failing.
                If IsNothing(CurrentLpRow) Then
                    ' segnala l'anomalia all'utente
                    MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' gestisce il caso semplicemente creando un inserimento
                    Comand = OpenFormMode.Nuovo
                    ' crea una nuova riga con i valori predefiniti
                    CurrentLpRow = LpTable.NewMachineLifeCiclePhasesRow
                End If
        End Select
    End Sub

    ' imposta gli elementi dell'interfaccia utente in base alle proprietà della riga
    Private Sub ImpostaControlli()
        Select Case Comand
            Case OpenFormMode.Visualizza
                tbxMlcpTitle.Text = CurrentLpRow.MLCP_Title
                tbxMlcpDescription.Text = CurrentLpRow.MLCP_Description
            Case OpenFormMode.Nuovo
                tbxMlcpTitle.Text = ""
                tbxMlcpDescription.Text = ""
            Case OpenFormMode.Modifica, OpenFormMode.Elimina
                tbxMlcpTitle.Text = CurrentLpRow.MLCP_Title
                tbxMlcpDescription.Text = CurrentLpRow.MLCP_Description
        End Select

        ' imposta il controllo ortografico
        tbxMlcpDescription.CheckAll()
    End Sub

    ' abilita gli elementi del form in base al comando
    Private Sub AbilitaControlli()
        ' In view and remove modes the fields are disabled, so OK acts on the loaded values; in
        ' view mode OK is the only way out.
        Select Case Comand
            Case OpenFormMode.Visualizza
                panelMain.Enabled = False
                labComand.Text = MyDict.GetString("RecordView")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = False
            Case OpenFormMode.Nuovo
                panelMain.Enabled = True
                labComand.Text = MyDict.GetString("RecordInsert")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
            Case OpenFormMode.Modifica
                panelMain.Enabled = True
                labComand.Text = MyDict.GetString("RecordEdit")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
            Case OpenFormMode.Elimina
                panelMain.Enabled = False
                labComand.Text = MyDict.GetString("RecordRemove")
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True
        End Select
    End Sub

    ' esegue il comando da effettuare
    Private Function EseguiComando() As String
        ' Every Comand branch overwrites this value, so it is never returned as is.
        Dim Message As String = " - "
        Select Case Comand
            Case OpenFormMode.Visualizza
                Message = "DONE"

            ' Values go into the detached new row before the duplicate check; the row joins the
            ' table only when no duplicate is found, otherwise it stays detached and is
            ' overwritten on the next OK.
            Case OpenFormMode.Nuovo
                ' trasferisce i valori nella riga corrente 
                CurrentLpRow.MLCP_Title = tbxMlcpTitle.Text
                CurrentLpRow.MLCP_Description = tbxMlcpDescription.Text


                'controllo e aggiugnta record alla tabella: 
                If EsisteRecordConCampiUguali() Then
                    ' segnala l'anomalia all'utente
                    Message = MyDict.GetString("ErrorDuplicatedData")
                Else
                    ' aggiunge la riga alla tabella
                    LpTable.Rows.Add(CurrentLpRow)
                    Message = "DONE" ' avvisa il chiamante dell'esito positivo
                End If

            ' The check runs before the values are copied, because the row skipped as "itself" is
            ' matched by its still unchanged title.
            Case OpenFormMode.Modifica
                If EsisteRecordConCampiUguali() Then
                    ' segnala l'anomalia all'utente
                    Message = MyDict.GetString("ErrorDuplicatedData")
                Else
                    ' trasferisce i valori nella riga corrente 
                    CurrentLpRow.MLCP_Title = tbxMlcpTitle.Text
                    CurrentLpRow.MLCP_Description = tbxMlcpDescription.Text

                    ' avvisa il chiamante dell'esito positivo
                    Message = "DONE"
                End If

            Case OpenFormMode.Elimina

                ' Linked hazard and task rows are counted only for the confirmation text; with 0
                ' of both the plain confirmation is used.
                Dim LPhastDzRow As Integer = CurrentLpRow.GetLP_HZRows.Length
                Dim LPhastEpRow As Integer = CurrentLpRow.GetLP_TKRows.Length
                Dim ConfirmRemove As String
                If LPhastDzRow + LPhastEpRow > 0 Then
                    ConfirmRemove = String.Format(MyDict.GetString("ConfirmDzEpLpRemove"), LPhastDzRow, LPhastEpRow)
                Else
                    ConfirmRemove = MyDict.GetString("ConfirmRemove")
                End If

                ' verifica la consistenza del comando con l'utente
                If MessageBox.Show(ConfirmRemove, MyDict.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' c'è conferma dell'utente ad eliminare la riga
                    Try
                        ' A row still referenced through a table constraint raises
                        ' InvalidConstraintException and stays in the table.
                        LpTable.RemoveMachineLifeCiclePhasesRow(CurrentLpRow)
                        Message = "DONE"
                    Catch ex As System.Data.InvalidConstraintException
                        ' segnala che il record è ancora referenziato e quindi non può essere eliminato
                        Message = MyDict.GetString("ErrorUnremovableData")
                    End Try
                Else
                    'l'utente ha scelto di non rimuovere quindi l'azione non andrà eseguita ma l'edit Form continua normalmente
                    Message = "ABORTED"

                End If

            Case Else
                ' il codice del comando non è valido
                Message = Comand.ToString & MyDict.GetString("ErrorInvalidOption")
        End Select
        Return Message
    End Function


    ''' <summary>
    ''' esegue la ricerca dell'esistenza di un record avente 
    ''' il titolo MLCP_Title uguale a quello nella maschera
    ''' o un record con la MLCP_Description uguale a quella nella maschera
    ''' </summary>
    Private Function EsisteRecordConCampiUguali() As Boolean
        ' A row is a duplicate if either its title or its description equals the text in the form,
        ' so two phases can share neither.
        For Each MCLProw As MachineLifeCiclePhasesRow In LpTable.Rows
            'se è una modifica
            If Comand = OpenFormMode.Modifica Then
                'esclude il record attuale dal controllo, 
                'ricerca record con titolo uguale a quello nella maschera
                If Not IsNothing(CurrentLpRow) AndAlso CurrentLpRow.MLCP_Title = MCLProw.MLCP_Title Then
                    'questo è il record attuale
                    Continue For
                End If
                If tbxMlcpTitle.Text = MCLProw.MLCP_Title Then
                    Return True
                End If

                '  ricerca record con Description uguale a quello nella maschera
                If tbxMlcpDescription.Text = MCLProw.MLCP_Description Then
                    Return True
                End If

            Else
                'è un inserimento, quindi se trova un record uguale blocca l'inserimento

                '  ricerca record con titolo uguale a quello nella maschera
                If tbxMlcpTitle.Text = MCLProw.MLCP_Title Then
                    Return True
                End If

                ' ricerca record con Description uguale a quello nella maschera
                If tbxMlcpDescription.Text = MCLProw.MLCP_Description Then
                    Return True
                End If
            End If

        Next

        Return False
    End Function

End Class
