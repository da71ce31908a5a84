' Implements a modal dialog that edits which personal protective equipment (PPE) entries are
' linked to one hazard row in a document's working data set. OpenDialog stores the document, the
' mode and the hazard row, fills a checked list with the document's PPE, sets up the controls for
' the mode and shows the form. OK runs EseguiComando, which saves, deletes or does nothing
' depending on the mode. Saving deletes every link row of the hazard and then re-adds one row per
' checked item. Text comparison makes the result-string checks in the OK handler case-insensitive.
Option Compare Text

Public Class PPE_Editor

#Region "DataMembers"
    Private Doc As Vm3_Document
    Private FormMode As OpenFormMode
    ''' <summary>
    ''' The list is filled from this hazard's HZ_PPE child rows, and saving deletes and recreates
    ''' those rows.
    ''' </summary>
    Private CurrentHzRow As [Lib].DocumentModel.HazardsRow
#End Region

#Region "Costruttore"
    Public Sub New()
        Try
            ' Chiamata richiesta dalla finestra di progettazione.
            InitializeComponent()
            '' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
#End Region

#Region "Metodi pubblici"
    Public Function OpenDialog(ByRef doc As Vm3_Document, ByVal cmd As OpenFormMode, ByRef cHzRow As [Lib].DocumentModel.HazardsRow) As DialogResult
        Try
            Me.Doc = doc
            Me.FormMode = cmd
            ' All three fields must be set before the list is filled, because filling it reads Doc
            ' and CurrentHzRow.
            Me.CurrentHzRow = cHzRow
            '-- costruisce la lista dei PPE disponibili nel documento corrente
            Call ImpostaCurrentPpeList()
            Call AbilitaControlli()
            OpenDialog = Me.ShowDialog
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            ' Abort tells the caller that setup or display threw an exception after the user was
            ' notified.
            OpenDialog = Windows.Forms.DialogResult.Abort
        End Try
    End Function
#End Region

#Region "Metodi privati"
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim res As String

        res = EseguiComando()
        Select Case res
            Case "DONE"
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            ' The user declined the delete confirmation, so the form stays open with no message.
            Case "ABORTED"
            Case Else
                ' Any other string is an error text from EseguiComando; the form stays open so the
                ' user can change the selection or cancel.
                MessageBox.Show(res, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Funzioni di servizio"
    Private Sub ImpostaCurrentPpeList()
        Dim item As TellerioItem
        Dim val As Boolean

        Me.cklbPPEList.Items.Clear()
        '-- inserisco nella lista grafica degli items quelli che appartengono al documento 
        ' e verifica se devono essere "checked" nel caso sono già stati inseriti a livello gerarchia 
        For Each mRow As [Lib].DocumentModel.PersonalProtectiveEquipementRow In Me.Doc.WorkingDataSet.PersonalProtectiveEquipement

            item = New TellerioItem(mRow.PPE_Id, mRow.PPE_Title)
            val = False
            ' The item is checked if any link row points to this PPE; for example, PPE 3 with link
            ' rows to 1 and 3 is added checked.
            For Each d2Row In Me.CurrentHzRow.GetHZ_PPERows
                If d2Row.PPE_IdRef = mRow.PPE_Id Then
                    val = True
                End If
            Next
            Me.cklbPPEList.Items.Add(item, val)
        Next
    End Sub

    Private Sub AbilitaControlli()
        Select Case Me.FormMode
            Case OpenFormMode.Visualizza
                Me.cklbPPEList.Enabled = False
                Me.labComand.Text = MyDict.GetString("RecordView")
                Me.OK_Button.Enabled = True
                ' In view mode only OK is usable, and it closes the form with OK because
                ' EseguiComando returns "DONE".
                Me.Cancel_Button.Enabled = False
            Case OpenFormMode.Nuovo
                Me.cklbPPEList.Enabled = True
                Me.labComand.Text = MyDict.GetString("RecordInsert")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
            Case OpenFormMode.Modifica
                Me.cklbPPEList.Enabled = True
                Me.labComand.Text = MyDict.GetString("RecordEdit")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
            Case OpenFormMode.Elimina
                ' Delete mode shows the current links read-only; OK asks for confirmation and then
                ' removes all of them.
                Me.cklbPPEList.Enabled = False
                Me.labComand.Text = MyDict.GetString("RecordRemove")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
        End Select
    End Sub

    Private Function SalvaPpeList() As Boolean
        '#### es.commistuale seppure temporaneamente lascio la logica di eliminazione e nuovo inserimento in ordine a futuri update di integrazione
        '   il codice di convalida è comunque richiamato per evitare inserimneti esatti  
        If ConvalidaDatiInseriti() = False Then
            Return False
        End If

        ' An exception in either loop returns False, which EseguiComando reports as duplicated
        ' data.
        Try
            '-- elimino i vecchi PPE 
            For Each d2RowToDelete In Me.CurrentHzRow.GetHZ_PPERows
                d2RowToDelete.Delete()
            Next

            '-- Inserisco i nuovi Ppe  
            For Each item As TellerioItem In Me.cklbPPEList.CheckedItems
                Dim hppeRow As [Lib].DocumentModel.HZ_PPERow = Doc.WorkingDataSet.HZ_PPE.NewHZ_PPERow

                hppeRow.HZ_IdRef = Me.CurrentHzRow.HZ_Id
                ' Codice holds the PPE_Id given to the item when the list was filled.
                hppeRow.PPE_IdRef = CInt(item.Codice)
                Doc.WorkingDataSet.HZ_PPE.AddHZ_PPERow(hppeRow)
            Next

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only InvalidConstraintException is turned into False; any other exception reaches the OK
    ''' click handler uncaught.
    ''' </summary>
    Private Shared Function EliminaPpeList(ByRef HzRow As [Lib].DocumentModel.HazardsRow) As Boolean
        Try
            '-- elimino i vecchi PPE 
            For Each d2RowToDelete In HzRow.GetHZ_PPERows
                d2RowToDelete.Delete()
            Next
            Return True
        Catch ex As Data.InvalidConstraintException
            Return False
        End Try
    End Function

    Private Function EseguiComando() As String
        Select Case Me.FormMode
            Case OpenFormMode.Visualizza
                Return "DONE"
            Case OpenFormMode.Nuovo, OpenFormMode.Modifica
                ' Both insert and edit replace the whole link set, so they share one save path.
                Return If(SalvaPpeList(), "DONE", MyDict.GetString("ErrorDuplicatedData"))
            Case OpenFormMode.Elimina
                ' The default button is No, so pressing Enter does not delete.
                If MessageBox.Show(MyDict.GetString("ConfirmRemove"), MyDict.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Return If(EliminaPpeList(Me.CurrentHzRow), "DONE", MyDict.GetString("ErrorUnremovableData"))
                Else
                    Return "ABORTED"
                End If
            Case Else
                ' Unhandled modes return an error text, which the OK handler shows as a warning.
                Return (Me.FormMode.ToString & MyDict.GetString("ErrorInvalidOption"))
        End Select
    End Function

    Private Function ConvalidaDatiInseriti() As Boolean
        ' Always accepts, so SalvaPpeList never stops at validation.
        Return True
    End Function

#End Region

End Class
