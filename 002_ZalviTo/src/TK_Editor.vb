Option Compare Text

Public Class TK_Editor

    Private Doc As Vm3_Document
    Private TkTable As [Lib].DocumentModel.TaskDataTable

    Private FormMode As OpenFormMode
    Private CurrentTkRow As [Lib].DocumentModel.TaskRow

#Region "COSTRUTTORI"

    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Try

            ' Chiamata richiesta da Progettazione Windows Form.
            InitializeComponent()

            ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent() 
            tbxTaskDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance())

        Catch ex As Exception
            ' Errors are shown here rather than thrown, so the form is still constructed even if
            ' the spell checker was not attached.
            BugsController.ShowNotification(ex)
        End Try
    End Sub

#End Region

#Region "FUNZIONI PRINCIPALI"

    ''' <summary>
    ''' Metodo principale per la visualizzazione della finestra di dialogo&lt;br>
    ''' Utilizzo:
    ''' <code>
    ''' Using TkEditor As New TK_Editor() 
    '''    TkEditor.OpenDialog(OpenFormMode.Nuovo, Doc, Nothing) 
    ''' End Using
    ''' </code>
    ''' </summary>
    ''' <param name="formMode">Modalità della finestra, uno fra quelli disponibili nella enumeration OpenFormMode</param>
    ''' <param name="document">Documento contenente l'insieme delle Mansioni</param>
    ''' <param name="tkId">Identificativo della Mansione oggetto della finestra di dialogo </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OpenDialog(ByVal formMode As OpenFormMode, ByRef document As Vm3_Document, Optional ByRef tkId As Integer = -1) As DialogResult
        Try
            ' Inizializzazione componenti
            Me.FormMode = formMode
            Me.Doc = document
            ' The dialog works directly on this document's Task table, and saves are applied to it
            ' immediately rather than to a copy.
            Me.TkTable = document.WorkingDataSet.Task

            ' Impostazione del Record da gestire
            ImpostaCurrentRow(tkId)

            ' Preparazione finestra
            ImpostaControlli()
            AbilitaControlli()

            ' Visualizzazione e ritorno del risultato
            Return ShowDialog()

        Catch ex As Exception
            BugsController.ShowNotification(ex)
            ' On any exception during setup, Abort is returned instead of showing the window.
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function

    ''' <summary>
    ''' Metodo principale di esecuzione delle operazioni&lt;br>
    ''' Esegue il comando corrente e chiude la finestra in caso di successo
    ''' </summary>
    ''' <param name="sender">System.Object</param><param name="e">System.EventArgs</param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim _result As String = EseguiComando()

        Select Case _result
            Case "DONE"
                Me.DialogResult = Windows.Forms.DialogResult.OK
                ' DialogResult is set before Close, so OpenDialog returns OK to the caller.
                Me.Close()

            Case "ABORTED"
                ' Nessuna azione

            Case Else
                ' An error message is shown and the dialog stays open, so the user can correct the
                ' data and press OK again.
                MessageBox.Show(_result, MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select

    End Sub

    ''' <summary>
    ''' Chiusura Silente della maschera
    ''' </summary>
    ''' <param name="sender">Mittente dell'evento</param>
    ''' <param name="e">argomenti dell'evento</param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "FUNZIONI SECONDARIE"

    ''' <summary>
    ''' Reperisci il Record da utilizzare in base al codice della mansione selezionata come input
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImpostaCurrentRow(ByVal tkId As Integer)

        Select Case Me.FormMode
            Case OpenFormMode.Nuovo
                ' NewTaskRow is detached from the table. It is added only when the record is
                ' saved, so cancelling leaves TkTable unchanged.
                Me.CurrentTkRow = Me.TkTable.NewTaskRow
                Me.CurrentTkRow.TK_Description = ""

            Case OpenFormMode.Modifica, OpenFormMode.Visualizza, OpenFormMode.Elimina
                ' The default tkId of -1, or any id not found in the table, selects no row.
                ' Execution then falls through to the warning and switches to Nuovo mode.
                Dim _TkSelect As String = String.Format("TK_Id = '{0}'", tkId)
                Dim _TkRowArray() As [Lib].DocumentModel.TaskRow = Me.TkTable.Select(_TkSelect)
                If _TkRowArray.Length > 0 Then
                    Me.CurrentTkRow = _TkRowArray(0)
                Else
                    MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' The mode is switched before AbilitaControlli runs, so the window opens as an
                    ' insert form with the insert label.
                    Me.FormMode = OpenFormMode.Nuovo
                    Me.CurrentTkRow = Me.TkTable.NewTaskRow
                    Me.CurrentTkRow.TK_Description = ""
                End If
        End Select
    End Sub 'ImpostaCurrentRow

    ''' <summary>
    ''' Caricamento delle voci disponibili (Zone pericolose, Persone esposte e Fasi) nelle CheckedListBox
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CaricaElencoVociInCheckedListBox()

        With Me.Doc.WorkingDataSet

            'Carico le tabelle Zone pericolose, Persone e Fasi
            Me.CheckedListBoxDZ.Items.Clear()
            For Each _row As [Lib].DocumentModel.DangerousZonesRow In .DangerousZones
                Me.CheckedListBoxDZ.Items.Add(New TellerioItem(_row.DZ_Id, _row.DZ_Description))
            Next

            Me.CheckedListBoxEP.Items.Clear()
            For Each _row As [Lib].DocumentModel.ExposedPersonsRow In .ExposedPersons
                ' The code and the text are both the title, so EP_IdRef stores and matches titles
                ' rather than numeric ids.
                Me.CheckedListBoxEP.Items.Add(New TellerioItem(_row.EP_Title, _row.EP_Title))
            Next

            Me.CheckedListBoxLP.Items.Clear()
            For Each _row As [Lib].DocumentModel.MachineLifeCiclePhasesRow In .MachineLifeCiclePhases
                ' As with exposed persons, LP_IdRef stores and matches the phase title.
                Me.CheckedListBoxLP.Items.Add(New TellerioItem(_row.MLCP_Title, _row.MLCP_Title))
            Next

        End With

    End Sub 'CaricaElencoVociInCheckedListBox


    ''' <summary>
    ''' Seleziona nelle CheckedListBox le voci associate alla Mansione corrente
    ''' </summary><remarks></remarks>
    Private Sub CaricaDatiInCheckedListBox()

        If Not IsNothing(Me.CurrentTkRow) Then

            For i As Integer = 0 To Me.CheckedListBoxDZ.Items.Count - 1
                Dim _IsCheck As Boolean = False

                For Each _DzRow As [Lib].DocumentModel.DZ_TKRow In Me.CurrentTkRow.GetDZ_TKRows
                    ' A list item is checked when any link row of the current task points to its
                    ' code. A new row has no link rows, so every item starts unchecked.
                    If CType(Me.CheckedListBoxDZ.Items(i), TellerioItem).Codice = _DzRow.DZ_IdRef Then _IsCheck = True
                Next
                Me.CheckedListBoxDZ.SetItemChecked(i, _IsCheck)
            Next

            For i As Integer = 0 To Me.CheckedListBoxEP.Items.Count - 1
                Dim _IsCheck As Boolean = False

                For Each _DzRow As [Lib].DocumentModel.EP_TKRow In Me.CurrentTkRow.GetEP_TKRows
                    If CType(Me.CheckedListBoxEP.Items(i), TellerioItem).Codice = _DzRow.EP_IdRef Then _IsCheck = True
                Next
                Me.CheckedListBoxEP.SetItemChecked(i, _IsCheck)
            Next

            For i As Integer = 0 To Me.CheckedListBoxLP.Items.Count - 1
                Dim _IsCheck As Boolean = False

                For Each _DzRow As [Lib].DocumentModel.LP_TKRow In Me.CurrentTkRow.GetLP_TKRows
                    If CType(Me.CheckedListBoxLP.Items(i), TellerioItem).Codice = _DzRow.LP_IdRef Then _IsCheck = True
                Next
                Me.CheckedListBoxLP.SetItemChecked(i, _IsCheck)
            Next

        End If

    End Sub 'CaricaDatiInCheckedListBox

    ''' <summary>
    ''' Carica le informazioni del documento all'interno dei controlli
    ''' </summary><remarks></remarks>
    Private Sub ImpostaControlli()

        CaricaElencoVociInCheckedListBox()
        CaricaDatiInCheckedListBox()

        ' A new row already has an empty description. An existing row may hold DBNull, which
        ' cannot be assigned to Text.
        If Me.CurrentTkRow.IsNull("TK_Description") Then
            Me.tbxTaskDescription.Text = ""
        Else
            Me.tbxTaskDescription.Text = Me.CurrentTkRow.TK_Description
        End If

        ' Correttore Ortografico
        tbxTaskDescription.CheckAll()

    End Sub 'ImpostaControlli


    ''' <summary>
    ''' Controlla se abilitare la form alla modifica oppure alla sola consultazione
    ''' </summary><remarks></remarks>
    Private Sub AbilitaControlli()

        Select Case Me.FormMode
            Case OpenFormMode.Visualizza
                Me.tbxTaskDescription.ReadOnly = True
                ' Disabling the panel locks all three CheckedListBoxes at once.
                Me.TableLayoutPanel2.Enabled = False
                Me.labComand.Text = MyDict.GetString("RecordView")
                Me.OK_Button.Enabled = True
                ' In view mode Cancel is disabled. OK closes the dialog with result OK without
                ' changing anything.
                Me.Cancel_Button.Enabled = False

            Case OpenFormMode.Nuovo
                Me.tbxTaskDescription.ReadOnly = False
                Me.TableLayoutPanel2.Enabled = True
                Me.labComand.Text = MyDict.GetString("RecordInsert")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True

            Case OpenFormMode.Modifica
                Me.tbxTaskDescription.ReadOnly = False
                Me.TableLayoutPanel2.Enabled = True
                Me.labComand.Text = MyDict.GetString("RecordEdit")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True

            Case OpenFormMode.Elimina
                Me.tbxTaskDescription.ReadOnly = True
                Me.TableLayoutPanel2.Enabled = False
                Me.labComand.Text = MyDict.GetString("RecordRemove")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
        End Select

    End Sub 'AbilitaControlli

    ''' <summary>
    ''' Inserisci i dati nel documento corrente
    ''' </summary>
    ''' <remarks></remarks>
    Private Function SalvaRecordMansione() As Boolean

        If Not ControlloCoerenzaDatiInseriri() Then Return False

        Try
            '1 Inseriamo la nuova riga o aggiorniamola
            If Me.FormMode = OpenFormMode.Nuovo Then
                ' Inserisco nella tabella
                Me.CurrentTkRow.TK_Description = Me.tbxTaskDescription.Text
                ' The task row must be in the table before the link rows below reference its
                ' TK_Id.
                Me.TkTable.AddTaskRow(Me.CurrentTkRow)

            Else
                ' Aggiorno la riga corrente della tabella
                Me.CurrentTkRow.TK_Description = Me.tbxTaskDescription.Text

            End If

            ' Cancello le associazioni Dei Non piu presenti
            For Each DzRow As [Lib].DocumentModel.DZ_TKRow In Me.CurrentTkRow.GetDZ_TKRows
                ' Every existing link is deleted and then rebuilt from the checked items, so
                ' unchecked entries disappear without comparing old and new sets. GetDZ_TKRows
                ' returns an array, so deleting rows inside the loop does not disturb the
                ' iteration.
                DzRow.Delete()
            Next
            ' CheckedItems is read after the deletions, so it reflects only the user's current
            ' selection.
            For Each _item As TellerioItem In Me.CheckedListBoxDZ.CheckedItems
                'Aggiorno la lista o inserisco nuovi valori
                Dim _NewDzRow As [Lib].DocumentModel.DZ_TKRow = Me.Doc.WorkingDataSet.DZ_TK.NewDZ_TKRow
                _NewDzRow.TK_IdRef = Me.CurrentTkRow.TK_Id
                _NewDzRow.DZ_IdRef = _item.Codice
                Me.Doc.WorkingDataSet.DZ_TK.AddDZ_TKRow(_NewDzRow)
            Next

            ' Cancello le associazioni Dei Non piu presenti
            For Each EpRow As [Lib].DocumentModel.EP_TKRow In Me.CurrentTkRow.GetEP_TKRows
                EpRow.Delete()
            Next

            ' Inserisco nuovamente le associazioni Selezionate
            For Each _item As TellerioItem In Me.CheckedListBoxEP.CheckedItems
                'Aggiorno la lista o inserisco nuovi valori
                Dim _NewEpRow As [Lib].DocumentModel.EP_TKRow = Me.Doc.WorkingDataSet.EP_TK.NewEP_TKRow
                _NewEpRow.TK_IdRef = Me.CurrentTkRow.TK_Id
                _NewEpRow.EP_IdRef = _item.Codice
                Me.Doc.WorkingDataSet.EP_TK.AddEP_TKRow(_NewEpRow)
            Next

            ' Cancello le associazioni Dei Non piu presenti
            For Each LpRow As [Lib].DocumentModel.LP_TKRow In Me.CurrentTkRow.GetLP_TKRows
                LpRow.Delete()
            Next

            For Each _item As TellerioItem In Me.CheckedListBoxLP.CheckedItems
                'Aggiorno la lista o inserisco nuovi valori
                Dim _NewLpRow As [Lib].DocumentModel.LP_TKRow = Me.Doc.WorkingDataSet.LP_TK.NewLP_TKRow
                _NewLpRow.TK_IdRef = Me.CurrentTkRow.TK_Id
                _NewLpRow.LP_IdRef = _item.Codice
                Me.Doc.WorkingDataSet.LP_TK.AddLP_TKRow(_NewLpRow)
            Next

            Return True

        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return False
        End Try

    End Function 'SalvaRecordMansione


    ''' <summary>
    ''' Elimina la Mansione corrente dal documento
    ''' </summary><remarks></remarks>
    Private Function EliminaRecordMansione() As Boolean
        Try
            ' Only InvalidConstraintException is caught here. Any other exception propagates out
            ' of this method to the OK handler.
            Me.TkTable.RemoveTaskRow(Me.CurrentTkRow)
            Return True
        Catch ex As System.Data.InvalidConstraintException
            BugsController.ShowNotification(ex)
            Return False
        End Try
    End Function

#End Region

#Region "FUNZIONI DI CONTROLLO"

    ''' <summary>
    ''' Funzione principale di comando e controllo
    ''' </summary><returns>
    ''' "DONE" quando ha avuto successo, in caso contrario un messaggio descrivente l'errore verificatosi
    ''' </returns><remarks></remarks>
    Private Function EseguiComando() As String
        Dim _result As String = " - "

        Select Case Me.FormMode
            Case OpenFormMode.Visualizza
                ' non è stato inserito/editato dato, uscire senza fare nulla
                _result = "DONE"

            Case OpenFormMode.Nuovo, OpenFormMode.Modifica
                If SalvaRecordMansione() Then
                    _result = "DONE"
                Else
                    ' Any False from SalvaRecordMansione is reported as duplicated data. That
                    ' includes an empty description and an exception that was already shown to the
                    ' user.
                    _result = MyDict.GetString("ErrorDuplicatedData")
                End If

            Case OpenFormMode.Elimina

                ' The number of TK_HZ child rows is passed into the confirmation text, so the user
                ' sees how many related rows the removal affects.
                Dim _numberOfChildTask As Integer = Me.CurrentTkRow.GetTK_HZRows.Length
                Dim _MsgRemove As String

                If _numberOfChildTask > 0 Then
                    _MsgRemove = String.Format(MyDict.GetString("ConfirmTkRemove"), _numberOfChildTask)
                Else
                    _MsgRemove = MyDict.GetString("ConfirmRemove")
                End If

                ' Button2 makes No the default answer, so pressing Enter does not remove the task.
                If MessageBox.Show _
                        (_MsgRemove, _
                        MyDict.WARNING(), _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                    If EliminaRecordMansione() Then
                        _result = "DONE"
                    Else
                        _result = MyDict.GetString("ErrorUnremovableData")
                    End If
                Else
                    ' ABORTED keeps the dialog open without showing any message.
                    _result = "ABORTED"
                End If

            Case Else
                ' si è verificato un errore interno non previsto dalla logica di programmazione
                _result = Me.FormMode.ToString & MyDict.GetString("ErrorInvalidOption")
        End Select

        Return _result

    End Function

    ''' <summary>
    ''' Controlla la coerenza dei dati inseriti&lt;BR&gt;
    ''' La descrizione non deve essere vuota e non deve essere già presente
    ''' in un'altra Mansione della tabella.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ControlloCoerenzaDatiInseriri() As Boolean
        ' Only an empty string is rejected. A description made only of spaces passes this check.
        If String.IsNullOrEmpty(tbxTaskDescription.Text) Then Return False

        'Effettua controllo di ricerca doppia occorrenza
        For Each _row As [Lib].DocumentModel.TaskRow In Me.TkTable.Rows
            ' Una Mansione senza descrizione non può coincidere con un testo non vuoto
            If _row.IsNull("TK_Description") Then Continue For

            ' Modalità Modifica è l'unica che permette di passare un valore già presente in tabella ma che
            ' corrisponda a quello della PIL corrente
            If FormMode = OpenFormMode.Modifica Then

                ' Elemento corrente
                If CurrentTkRow.TK_Id = _row.TK_Id Then Continue For

                ' Elemento duplicato
                If tbxTaskDescription.Text = _row.TK_Description Then
                    ' Option Compare Text makes this comparison case-insensitive, so a description
                    ' differing from another task only in letter case counts as a duplicate.
                    Return False
                End If

            Else
                ' In Nuovo mode the new row is not yet in TkTable.Rows, so it cannot match itself.
                ' Only Modifica needs to skip the current row.
                If tbxTaskDescription.Text = _row.TK_Description Then
                    Return False
                End If

            End If
        Next

        Return True

    End Function 'ControlloCoerenzaDatiInseriri

#End Region

End Class
