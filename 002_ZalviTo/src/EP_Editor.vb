' Edits one row of an exposed-persons table in a modal dialog that can view, insert, edit or
' delete it. OpenDialog stores the table, mode and title, then resolves the row, fills the text
' boxes and sets enabled states, in that order, because resolving the row can switch the mode to
' insert. The OK button checks the required fields and calls EseguiComando, which applies the
' change for the mode and returns "DONE", "ABORTED" or a message to show. With Option Compare
' Text, every string equality in this file ignores case, including the duplicate check.
Option Compare Text
Option Explicit On

Imports ZalviTo.Lib
Public Class EP_Editor

    ''' <summary>
    ''' Exceptions raised while building the form are reported through BugsController instead of
    ''' propagating, so the constructor still completes.
    ''' </summary>
    Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            tbxEpDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance)

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    ''' <summary>
    ''' These are set by OpenDialog and read by every other method. In insert mode CurrentEpRow is a
    ''' new row not yet added to the table; in the other modes it is an existing row of the table.
    ''' </summary>
    Private EpTable As [Lib].DocumentModel.ExposedPersonsDataTable
    Private FormMode As OpenFormMode
    Private EpTitle As String
    Private CurrentEpRow As [Lib].DocumentModel.ExposedPersonsRow

    Public Function OpenDialog(ByRef epTable As [Lib].DocumentModel.ExposedPersonsDataTable _
                               , cmd As OpenFormMode, Optional ByRef epTitle As String = "") As System.Windows.Forms.DialogResult
        Try

            ' VALORI GLOBALI
            Me.EpTable = epTable
            Me.FormMode = cmd
            Me.EpTitle = epTitle

            ImpostaCurrentRow()
            ImpostaControlli()
            AbilitaControlli()

            ' Any failure during setup or while the dialog is shown gives Abort instead of an
            ' exception.
            Return Me.ShowDialog
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' verifica campi obbligatori
        If Me.tbxEpTitle.Text = "" Then
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), Me.labEpTitle.Text), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Me.tbxEpDescription.Text = "" Then
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), Me.labEpDescription.Text), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' verifica duplicazione campi unique
        ' esecuzione comando richesto
        ' verifica result comando
        Dim errore = EseguiComando()
        ' "DONE" closes the dialog with OK. "ABORTED" means the user declined the delete
        ' confirmation, so the dialog stays open. Any other text is an error message, and the
        ' dialog also stays open so the user can correct the input.
        Select Case errore
            Case "DONE"
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Case "ABORTED" ' utente non ha approvato, operazione annullata
                ' non fare nulla
            Case Else
                MessageBox.Show(errore, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ImpostaCurrentRow()

        Select Case FormMode

            Case OpenFormMode.Nuovo
                CurrentEpRow = EpTable.NewExposedPersonsRow()

            Case OpenFormMode.Visualizza, OpenFormMode.Modifica, OpenFormMode.Elimina
                CurrentEpRow = EpTable.FindByEP_Title(EpTitle)

                ' A title that is no longer in the table falls back to insert mode with a fresh
                ' row, so ImpostaControlli then shows empty fields.
                If IsNothing(CurrentEpRow) Then
                    MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FormMode = OpenFormMode.Nuovo
                    CurrentEpRow = EpTable.NewExposedPersonsRow()
                End If
        End Select
    End Sub

    Private Sub ImpostaControlli()

        Select Case FormMode

            Case OpenFormMode.Visualizza
                Me.tbxEpTitle.Text = CurrentEpRow.EP_Title
                Me.tbxEpDescription.Text = CurrentEpRow.EP_Description

            Case OpenFormMode.Nuovo
                Me.tbxEpTitle.Text = ""
                Me.tbxEpDescription.Text = ""

            Case OpenFormMode.Modifica
                Me.tbxEpTitle.Text = CurrentEpRow.EP_Title
                Me.tbxEpDescription.Text = CurrentEpRow.EP_Description

            Case OpenFormMode.Elimina
                Me.tbxEpTitle.Text = CurrentEpRow.EP_Title
                Me.tbxEpDescription.Text = CurrentEpRow.EP_Description

        End Select

        ' Runs the checker attached in the constructor over the description that was just loaded.
        tbxEpDescription.CheckAll()

    End Sub

    Private Sub AbilitaControlli()
        Select Case FormMode

            Case OpenFormMode.Visualizza
                ' View mode locks the fields and disables Cancel, leaving OK as the only enabled
                ' button.
                Me.panelMain.Enabled = False
                labComand.Text = MyDict.GetString("RecordView")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = False

            Case OpenFormMode.Nuovo
                Me.panelMain.Enabled = True
                labComand.Text = MyDict.GetString("RecordInsert")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True

            Case OpenFormMode.Modifica
                Me.panelMain.Enabled = True
                labComand.Text = MyDict.GetString("RecordEdit")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True

            Case OpenFormMode.Elimina
                ' Delete mode locks the fields, so the record shown is exactly the one that will
                ' be removed.
                Me.panelMain.Enabled = False
                labComand.Text = MyDict.GetString("RecordRemove")
                Me.OK_Button.Enabled = True
                Me.Cancel_Button.Enabled = True
        End Select
    End Sub

    Private Function EseguiComando() As String

        Dim result As String = " - "

        Select Case FormMode

            Case OpenFormMode.Visualizza
                result = "DONE"

            Case OpenFormMode.Nuovo
                ' assegna riga corrente e aggiungi riga a tabella
                CurrentEpRow.EP_Title = Me.tbxEpTitle.Text
                CurrentEpRow.EP_Description = Me.tbxEpDescription.Text

                ' Verifica che non esista un record con campi uguali
                If EsisteRecordConCampiUguali() Then
                    result = MyDict.GetString("ErrorDuplicatedData")
                Else
                    EpTable.Rows.Add(CurrentEpRow)
                    result = "DONE"
                End If

            Case OpenFormMode.Modifica
                ' modifica valori riga

                ' Verifica che non esista un record con campi uguali
                If EsisteRecordConCampiUguali() Then
                    result = MyDict.GetString("ErrorDuplicatedData")
                Else
                    CurrentEpRow.EP_Title = Me.tbxEpTitle.Text
                    CurrentEpRow.EP_Description = Me.tbxEpDescription.Text
                    result = "DONE"
                End If

            Case OpenFormMode.Elimina
                ' Elimina riga da tabella

                Dim conf As String

                ' Example: 2 rows from GetEP_HZRows and 1 from GetEP_TKRows give 3, so the
                ' detailed message is formatted with 2 and 1. With no child rows, the plain
                ' confirmation is used.
                Dim dzChildRowsCount = CurrentEpRow.GetEP_HZRows.Length
                Dim tkChildRowsCount = CurrentEpRow.GetEP_TKRows.Length
                Dim childRowsCount = dzChildRowsCount + tkChildRowsCount

                If childRowsCount > 0 Then
                    conf = String.Format(MyDict.GetString("ConfirmDzEpLpRemove"), dzChildRowsCount, tkChildRowsCount)
                Else
                    conf = MyDict.GetString("ConfirmRemove")
                End If

                ' Button2 makes No the default, so pressing Enter does not delete.
                If MessageBox.Show(conf, MyDict.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Try
                        EpTable.RemoveExposedPersonsRow(CurrentEpRow)
                        result = "DONE"
                    Catch ex As System.Data.InvalidConstraintException
                        result = MyDict.GetString("ErrorUnremovableData")
                    End Try
                Else
                    result = "ABORTED"
                End If

            Case Else
                result = Me.FormMode.ToString & MyDict.GetString("ErrorInvalidOption")

        End Select

        Return result
    End Function

    Private Function EsisteRecordConCampiUguali() As Boolean
        Dim result = False

        ' Returns True as soon as any other row has the typed title or the typed description, so
        ' each field must be unique on its own. Example: typing description "x" while a row titled
        ' "B" already has "x" gives True, even if the titles differ.
        For Each row As [Lib].DocumentModel.ExposedPersonsRow In EpTable.Rows
            ' In edit mode, the row whose title equals the current row's title is skipped, so an
            ' unchanged record does not collide with itself.
            If Me.FormMode = OpenFormMode.Modifica AndAlso Not IsNothing(CurrentEpRow) AndAlso CurrentEpRow.EP_Title = row.EP_Title Then
                Continue For
            End If

            If tbxEpTitle.Text = row.EP_Title Then result = True : Exit For
            If tbxEpDescription.Text = row.EP_Description Then result = True : Exit For
        Next

        Return result
    End Function

End Class
