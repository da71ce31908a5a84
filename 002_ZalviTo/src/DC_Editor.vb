' Implements a modal dialog that inserts, edits, removes or shows one row of a
' DocumentChaptersDataTable, and a helper that swaps a chapter's text with a neighbour's.
' OpenDialog stores the table and mode, resolves the target row, fills and enables the controls,
' then shows the form. The OK handler validates the fields and runs EseguiComando, which returns
' "DONE", "ABORTED" or an error text. The three fields are shared state that OpenDialog or
' MoveChapter must set before the other members use them. With Option Compare Text, every "="
' between strings here ignores case.
Option Compare Text

Imports ZalviTo.Lib.DocumentModel
Imports ZalviTo.NHunspellControls

Public Class DC_Editor

    ''' <summary>
    ''' Table being edited; set by OpenDialog or MoveChapter.
    ''' </summary>
    Private CurrentDcTable As DocumentChaptersDataTable
    ''' <summary>
    ''' Current mode. ImpostaDcRow may change it to Nuovo.
    ''' </summary>
    Private Comand As OpenFormMode
    ''' <summary>
    ''' Row being edited. In Nuovo mode it stays detached until EseguiComando adds it.
    ''' </summary>
    Private CurrentDcRow As DocumentChaptersRow

    ''' <summary>
    ''' Any exception during initialization goes to BugsController.ShowNotification and does not
    ''' escape from New.
    ''' </summary>
    Public Sub New()
        Try

            ' Chiamata richiesta da progettazione.
            InitializeComponent()
            tbxDcContent.SetCorrettoreOrtografico(CorrettoreOrtografico.GetInstance)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent.

    End Sub

    ''' <summary>
    ''' dcId is used only in Modifica, Elimina and Visualizza modes to look up the row. Setup errors
    ''' make the result Abort; otherwise the result comes from ShowDialog.
    ''' </summary>
    Public Function OpenDialog(ByRef dcTable As DocumentChaptersDataTable, _
                               cmd As OpenFormMode, _
                               Optional ByRef dcId As Integer = -1) As System.Windows.Forms.DialogResult
        Dim dr As System.Windows.Forms.DialogResult
        Try
            Me.CurrentDcTable = dcTable
            Me.Comand = cmd

            ' Must run before ImpostaControlli and AbilitaControlli, because an unknown dcId
            ' switches Comand to Nuovo and those methods read the updated mode.
            ImpostaDcRow(dcId)
            ImpostaControlli()
            AbilitaControlli()

            dr = Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            dr = Windows.Forms.DialogResult.Abort
        End Try
        Return dr
    End Function

    ''' <summary>
    ''' Swaps header and content with the previous or next chapter, leaving DC_Number unchanged. For
    ''' example, dcNum 3 with Up selects numbers 3 and 2. Down stops at the row count, which assumes
    ''' numbers run 1..Count as RinumeraRighe keeps them.
    ''' </summary>
    Public Sub MoveChapter(ByRef dcTable As DocumentChaptersDataTable, ByVal dcNum As Integer, ByVal dir As Direction)
        Me.CurrentDcTable = dcTable
        Dim rows() As DocumentChaptersRow
        Select Case dir
            Case Direction.Up
                If dcNum <= 1 Then Exit Sub
                Dim filtro As String
                filtro = String.Format("(DC_Number = '{0}') OR (DC_Number = '{1}')", _
                        dcNum, (dcNum - 1))
                ' The swap is symmetric, so the order in which Select returns the two matches does
                ' not matter.
                rows = DirectCast(dcTable.Select(filtro), DocumentChaptersRow())
                InvertiRighe(rows(0), rows(1))
            Case Direction.Down
                If dcNum >= dcTable.Rows.Count Then Exit Sub
                Dim filtro As String
                filtro = String.Format("(DC_Number = '{0}') OR (DC_Number = '{1}')", dcNum, (dcNum + 1))
                rows = DirectCast(dcTable.Select(filtro), DocumentChaptersRow())
                InvertiRighe(rows(0), rows(1))
        End Select
    End Sub

    ''' <summary>
    ''' Header and content must both be non-empty. "DONE" closes with OK, "ABORTED" (a declined
    ''' removal) leaves the dialog open, and any other result is an error text shown to the user.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If tbxDcHeader.Text = "" Then
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), labDcTitle.Text), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf tbxDcContent.Text = "" Then
            MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), labDcContent.Text), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Dim risultatoComando As String = EseguiComando()
            Select Case risultatoComando
                Case "DONE"
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case "ABORTED"
                    'non fare nulla
                Case Else
                    MessageBox.Show(risultatoComando, MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' If no row has dcId, warns and falls back to inserting a new detached row.
    ''' </summary>
    Private Sub ImpostaDcRow(ByVal dcId As Integer)
        Select Case Me.Comand
            Case OpenFormMode.Nuovo
                Me.CurrentDcRow = CurrentDcTable.NewDocumentChaptersRow
            Case OpenFormMode.Modifica, OpenFormMode.Elimina, OpenFormMode.Visualizza
                CurrentDcRow = CurrentDcTable.FindByDC_Id(dcId)
                If IsNothing(CurrentDcRow) Then
                    MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Comand = OpenFormMode.Nuovo
                    CurrentDcRow = CurrentDcTable.NewDocumentChaptersRow
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Maximum is set before Value so the new Value never exceeds an old Maximum. In Nuovo mode
    ''' with 4 rows, both become 5, so by default the new chapter goes after the last one.
    ''' </summary>
    Private Sub ImpostaControlli()
        Select Case Me.Comand
            Case OpenFormMode.Visualizza
                tbxDcHeader.Text = CurrentDcRow.DC_Header
                tbxDcContent.Text = CurrentDcRow.DC_Content
                labComand.Text = MyDict.GetString("RecordView")
                numDcNumber.Maximum = CurrentDcTable.Rows.Count
                numDcNumber.Value = CurrentDcRow.DC_Number
            Case OpenFormMode.Nuovo
                tbxDcHeader.Text = ""
                tbxDcContent.Text = ""
                labComand.Text = MyDict.GetString("RecordInsert")
                numDcNumber.Maximum = CurrentDcTable.Rows.Count + 1
                numDcNumber.Value = CurrentDcTable.Rows.Count + 1
            Case OpenFormMode.Modifica
                tbxDcHeader.Text = CurrentDcRow.DC_Header
                tbxDcContent.Text = CurrentDcRow.DC_Content
                labComand.Text = MyDict.GetString("RecordEdit")
                numDcNumber.Maximum = CurrentDcTable.Rows.Count
                numDcNumber.Value = CurrentDcRow.DC_Number
            Case OpenFormMode.Elimina
                tbxDcHeader.Text = CurrentDcRow.DC_Header
                tbxDcContent.Text = CurrentDcRow.DC_Content
                labComand.Text = MyDict.GetString("RecordRemove")
                numDcNumber.Maximum = CurrentDcTable.Rows.Count
                numDcNumber.Value = CurrentDcRow.DC_Number
        End Select
        tbxDcContent.CheckAll()
    End Sub

    ''' <summary>
    ''' Visualizza locks the fields and leaves only OK. Elimina shows the fields read-only but keeps
    ''' Cancel.
    ''' </summary>
    Private Sub AbilitaControlli()
        Select Case Me.Comand
            Case OpenFormMode.Visualizza
                panelMain.Enabled = False
                OK_Button.Enabled = True
                Cancel_Button.Enabled = False

            Case OpenFormMode.Nuovo _
            , OpenFormMode.Modifica
                panelMain.Enabled = True
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True

            Case OpenFormMode.Elimina
                panelMain.Enabled = False
                OK_Button.Enabled = True
                Cancel_Button.Enabled = True

        End Select
    End Sub

    ''' <summary>
    ''' Each mode overwrites the initial " - ". The OK handler treats "DONE" and "ABORTED" as
    ''' keywords and any other text as a message.
    ''' </summary>
    Private Function EseguiComando() As String
        Dim esito As String = " - "

        Select Case Me.Comand
            Case OpenFormMode.Visualizza
                esito = "DONE"

            Case OpenFormMode.Nuovo
                ' The values are written before the duplicate check. On a duplicate the row is not
                ' added and keeps these values for the next attempt. The decimal from numDcNumber
                ' becomes an integer, and other rows keep their numbers.
                CurrentDcRow.DC_Number = numDcNumber.Value
                CurrentDcRow.DC_Header = Me.tbxDcHeader.Text
                CurrentDcRow.DC_Content = Me.tbxDcContent.Text

                If EsisteRecordConCampiUguali() Then
                    esito = MyDict.GetString("ErrorDuplicatedData")
                Else
                    CurrentDcTable.Rows.Add(CurrentDcRow)
                    esito = "DONE"
                End If

            Case OpenFormMode.Modifica
                ' The check runs before writing, so a rejected edit leaves the row unchanged.
                If EsisteRecordConCampiUguali() Then
                    esito = MyDict.GetString("ErrorDuplicatedData")
                Else
                    CurrentDcRow.DC_Number = numDcNumber.Value
                    CurrentDcRow.DC_Header = Me.tbxDcHeader.Text
                    CurrentDcRow.DC_Content = Me.tbxDcContent.Text

                    esito = "DONE"
                End If

            Case OpenFormMode.Elimina

                If MessageBox.Show(MyDict.GetString("ConfirmRemove"), _
                                   MyDict.WARNING(), _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Try
                        ' Renumbering after removal closes the gap. For example, removing chapter
                        ' 2 of 4 turns 3 and 4 into 2 and 3.
                        CurrentDcTable.RemoveDocumentChaptersRow(CurrentDcRow)
                        RinumeraRighe()
                        esito = "DONE"
                    Catch ex As InvalidConstraintException
                        esito = MyDict.GetString("ErrorUnremovableData")
                    End Try
                Else
                    esito = "ABORTED"
                End If

            Case Else
                esito = Me.Comand.ToString & MyDict.GetString("ErrorInvalidOption")
        End Select

        Return esito
    End Function

    ''' <summary>
    ''' Returns True as soon as any other row matches the header alone or the content alone. It
    ''' compares the text box values, not the row's fields, and ignores case.
    ''' </summary>
    Private Function EsisteRecordConCampiUguali() As Boolean
        Dim riga As DocumentChaptersRow

        For Each riga In CurrentDcTable.Rows
            ' Only the edited row itself is skipped. In Nuovo the new row is not in the table yet,
            ' so every row is compared.
            If IsNothing(CurrentDcRow) _
            OrElse riga IsNot CurrentDcRow Then
                If tbxDcHeader.Text = riga.DC_Header Then Return True
                If tbxDcContent.Text = riga.DC_Content Then Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' tempRow is used only to hold values and is never added to the table. DC_Number stays on each
    ''' row, so the text moves position.
    ''' </summary>
    Private Sub InvertiRighe(ByRef row0 As DocumentChaptersRow, _
                              Row1 As DocumentChaptersRow)
        Dim tempRow As DocumentChaptersRow = CurrentDcTable.NewDocumentChaptersRow
        tempRow.DC_Header = Row1.DC_Header
        tempRow.DC_Content = Row1.DC_Content

        Row1.DC_Header = row0.DC_Header
        Row1.DC_Content = row0.DC_Content

        row0.DC_Header = tempRow.DC_Header
        row0.DC_Content = tempRow.DC_Content
    End Sub

    ''' <summary>
    ''' Numbers rows from 1 upward in the table's current row order.
    ''' </summary>
    Private Sub RinumeraRighe()
        Dim num As Integer = 1
        For Each row As DocumentChaptersRow In CurrentDcTable
            row.DC_Number = num
            num += 1
        Next
    End Sub

End Class
