Option Compare Text

Imports System.IO
Imports ZalviTo.[Lib]

Public Class DZ_Editor
   Private CurrentDoc As Vm3_Document
   Private DzTable As [Lib].DocumentModel.DangerousZonesDataTable
   Private FormMode As OpenFormMode
   Private CurrentDzRow As [Lib].DocumentModel.DangerousZonesRow
   Private ImageShortFileName As String
   Private Enum ImgNameType
      Temp = 0
      Initial = 1
      Current = 2
   End Enum

   Public Sub New()
      Try
         ' Chiamata richiesta da finestra di progettazione.
         InitializeComponent()
         ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
         Me.tbxDZExtendedDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance)
      Catch ex As Exception
         ' Errors are reported and not rethrown, so the form can still open without the spell
         ' checker.
         BugsController.ShowNotification(ex)
      End Try
   End Sub


   Public Function OpenDialog(ByRef doc As Vm3_Document, cmd As OpenFormMode, Optional ByRef dzId As Integer = -1) As DialogResult
      Try
         'inizializzazione dell'ambente del controllo
         CurrentDoc = doc
         DzTable = doc.WorkingDataSet.DangerousZones
         FormMode = cmd
         'imposto la riga su cui l'utente ha richiesto di operare
         ImpostaDzRow(dzId)
         'per prima cosa imposto i controlli sul form
         ImpostaControlli()
         'poi i comandi
         AbilitaControlli()

         'mostra la finestra
         OpenDialog = ShowDialog()

      Catch ex As Exception
         BugsController.ShowNotification(ex)
         ' Abort lets the caller tell a failure apart from a user Cancel.
         OpenDialog = DialogResult.Abort
      End Try
   End Function

   Private Sub DangerousZonesEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
      ' No temp image can exist in delete or view mode, because both image buttons are disabled
      ' there. After a delete, the row also can no longer give its id.
      ' The shown image is released in every mode.
      PictureBox1.Image.Dispose()
      If FormMode <> OpenFormMode.Elimina AndAlso FormMode <> OpenFormMode.Visualizza Then
         Try
            ' Image.FromFile keeps the file locked until the image is disposed, so dispose comes
            ' before any delete. ImpostaControlli always puts an image here, a blank bitmap when
            ' there is none.
            PictureBox1.Image.Dispose()
            'as the form is close the image fille must be deleted
            Dim tmpFullFileName = GetImgFullFileName(ImgNameType.Temp)
            If File.Exists(tmpFullFileName) Then
               File.Delete(tmpFullFileName)
            End If
         Catch ex As Exception
            BugsController.ShowNotification(ex)
         End Try
      End If
   End Sub

   Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
      'se è necessario fa qualcosa prima di chiudere il form

      'verifica validità dati
      If Me.tbxDZDescription.Text = "" Then
         MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), Me.labDzDescription.Text), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         Return
      End If
      If Me.tbxDZExtendedDescription.Text = "" Then
         MessageBox.Show(String.Format(MyDict.GetString("FieldEmpty"), Me.labDzExtendedDescription.Text), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         Return
      End If

      'a questo punto è necessario eseguire il comando
      Dim sEsitoComando As String
      sEsitoComando = EseguiComando()
      ' Option Compare Text makes "DONE" and "ABORTED" match in any case. Any other string is an
      ' error message to show the user.
      Select Case sEsitoComando
         Case "DONE"
            If FormMode <> OpenFormMode.Elimina Then
               'release and delele the temp img file
               Me.PictureBox1.Image.Dispose()
               Dim tmpFullFileName = GetImgFullFileName(ImgNameType.Temp)
               If File.Exists(tmpFullFileName) Then
                  File.Delete(tmpFullFileName)
               End If
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
         ' The dialog stays open so the user can choose again.
         Case "ABORTED"
            'non si è verificato nessun errore ma l'utente ha deciso di non eseguire il comando
         Case Else
            'l'esecuzione non ha avuto il successo sperato
            MessageBox.Show(sEsitoComando, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      End Select
   End Sub

   Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
      'se è necessario fa qualcosa prima di chiudere il form

      'chiude il form
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      ' Closing still raises FormClosing, which deletes any temp image.
      Me.Close()
   End Sub

   Private Sub btnImgNew_Click(sender As Object, e As EventArgs) Handles btnImgNew.Click
      Dim tmpFullFileName = GetImgFullFileName(ImgNameType.Temp)
      Dim iseImg As New ImageSizeEditor
      If iseImg.PreparaNuovaImmagine(Me, tmpFullFileName) = Windows.Forms.DialogResult.OK Then 'determina la dimensione dell'immagine
         ' From here on ImageShortFileName holds the temp name. A non-empty value tells
         ' EseguiComando to copy the temp file to the saved name.
         ImageShortFileName = Path.GetFileName(tmpFullFileName)
         ' Read through a stream, as GDI+ alone does not map the document's "\" paths under Mono.
         Me.PictureBox1.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(tmpFullFileName)))

         'setting controls
         AbilitaControlli()
      End If
   End Sub

   Private Sub btnImgRemove_Click(sender As Object, e As EventArgs) Handles btnImgRemove.Click
      If MessageBox.Show(MyDict.GetString("ConfirmRemove"), MyDict.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
         Try
            PictureBox1.Image.Dispose()
            Dim tmpFullFileName = GetImgFullFileName(ImgNameType.Temp)
            'as the form is close the image fille must be deleted
            If File.Exists(tmpFullFileName) Then
               File.Delete(tmpFullFileName)
            End If
            ' An empty name marks "no image". AbilitaControlli then hides the picture and enables
            ' only the add button.
            ImageShortFileName = ""
         Catch ex As Exception
            BugsController.ShowNotification(ex)
         End Try

         'setting controls
         AbilitaControlli()
      End If
   End Sub

   '----------------------------------------------------------------
   'metodi privati helper
   '----------------------------------------------------------------
   Private Sub ImpostaDzRow(dzId As Integer)
      Select Case FormMode
         Case OpenFormMode.Nuovo
            ' The new row stays detached until EseguiComando adds it, so Cancel leaves the table
            ' untouched.
            CurrentDzRow = DzTable.NewDangerousZonesRow

         Case OpenFormMode.Visualizza, OpenFormMode.Modifica, OpenFormMode.Elimina
            ' If the id is not found, the form falls back to creating a new zone instead of
            ' failing.
            CurrentDzRow = DzTable.FindByDZ_Id(dzId)
            If IsNothing(CurrentDzRow) Then
               MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
               FormMode = OpenFormMode.Nuovo
               CurrentDzRow = DzTable.NewDangerousZonesRow
            End If

         Case Else
      End Select
   End Sub

   Private Sub ImpostaControlli()
      Select Case FormMode
         Case OpenFormMode.Visualizza
            tbxDZDescription.Text = CurrentDzRow.DZ_Description
            tbxDZExtendedDescription.Text = CurrentDzRow.DZ_DescriptionExt
            ' "NO-IMAGE" is the stored marker for a zone without a picture. Inside the form that
            ' is an empty name.
            If CurrentDzRow.DZ_ImageFileName = "NO-IMAGE" Then
               ImageShortFileName = ""
            Else
               ImageShortFileName = CurrentDzRow.DZ_ImageFileName
            End If
         Case OpenFormMode.Nuovo
            tbxDZDescription.Text = ""
            tbxDZExtendedDescription.Text = ""
            ImageShortFileName = ""

         Case OpenFormMode.Modifica
            tbxDZDescription.Text = CurrentDzRow.DZ_Description
            tbxDZExtendedDescription.Text = CurrentDzRow.DZ_DescriptionExt
            If CurrentDzRow.DZ_ImageFileName = "NO-IMAGE" Then
               ImageShortFileName = ""
            Else
               ImageShortFileName = CurrentDzRow.DZ_ImageFileName
            End If

         Case OpenFormMode.Elimina
            tbxDZDescription.Text = CurrentDzRow.DZ_Description
            tbxDZExtendedDescription.Text = CurrentDzRow.DZ_DescriptionExt
            If CurrentDzRow.DZ_ImageFileName = "NO-IMAGE" Then
               ImageShortFileName = ""
            Else
               ImageShortFileName = CurrentDzRow.DZ_ImageFileName
            End If

      End Select
      ' Spell check runs only after the text is loaded, so existing words get marked too.
      tbxDZExtendedDescription.CheckAll()

      LoadInitialImageInPictureBox()
   End Sub

   Private Sub AbilitaControlli()
      Select Case FormMode
         Case OpenFormMode.Visualizza
            'bloccare i campi di editazione
            tbxDZDescription.Enabled = False
            tbxDZExtendedDescription.Enabled = False
            'sostituire il titolo del comando
            labComand.Text = MyDict.GetString("RecordView")
            btnImgNew.Enabled = False
            btnImgRemove.Enabled = False
            'modificare il comportamento dei bottoni
            OK_Button.Enabled = True
            ' In view mode only OK closes the dialog, and it changes nothing.
            Cancel_Button.Enabled = False

         Case OpenFormMode.Nuovo
            'abilitare i campi di editazione
            tbxDZDescription.Enabled = True
            tbxDZExtendedDescription.Enabled = True
            'sostituire il titolo del comando
            labComand.Text = MyDict.GetString("RecordInsert")
            btnImgNew.Enabled = (ImageShortFileName = "")
            btnImgRemove.Enabled = (ImageShortFileName <> "")
            'modificare il comportamento dei bottoni
            OK_Button.Enabled = True
            Cancel_Button.Enabled = True

         Case OpenFormMode.Modifica
            'abilitare i campi di editazione
            tbxDZDescription.Enabled = True
            tbxDZExtendedDescription.Enabled = True
            'sostituire il titolo del comando
            labComand.Text = MyDict.GetString("RecordEdit")
            btnImgNew.Enabled = False
            btnImgRemove.Enabled = False
            btnImgNew.Enabled = (ImageShortFileName = "")
            btnImgRemove.Enabled = (ImageShortFileName <> "")
            'modificare il comportamento dei bottoni
            OK_Button.Enabled = True
            Cancel_Button.Enabled = True

         Case OpenFormMode.Elimina
            'bloccare i campi di editazione
            tbxDZDescription.Enabled = False
            tbxDZExtendedDescription.Enabled = False
            'sostituire il titolo del comando
            labComand.Text = MyDict.GetString("RecordRemove")
            btnImgNew.Enabled = False
            btnImgRemove.Enabled = False
            'modificare il comportamento dei bottoni
            OK_Button.Enabled = True
            Cancel_Button.Enabled = True

         Case Else
      End Select
      ' The picture is shown only when there is an image name.
      Me.PictureBox1.Visible = (ImageShortFileName <> "")
   End Sub

   Private Function EseguiComando() As String
      ' This value is returned only if no case below assigns sRes.
      Dim sRes As String = " - " 'stringa che conterrà notifiche da resituire al chiamante


      Select Case FormMode
         Case OpenFormMode.Visualizza
            sRes = "DONE"

         Case OpenFormMode.Nuovo
            'popolare il record
            CurrentDzRow.DZ_Description = tbxDZDescription.Text
            CurrentDzRow.DZ_DescriptionExt = tbxDZExtendedDescription.Text

            'verificare che il record non sia un duplicato di uno già esistente
            If EsisteRecordConCampiUguali(False) Then Return MyDict.GetString("ErrorDuplicatedData")

            'aggiornare le proprietà che riguradano l'immagine
            If String.IsNullOrEmpty(ImageShortFileName) Then
               'no image file name
               CurrentDzRow.DZ_ImageFileName = "NO-IMAGE"
            Else
               Dim tmpFullFileName = GetImgFullFileName(ImgNameType.Temp)
               Dim currentFullFileName = GetImgFullFileName(ImgNameType.Current)
               CurrentDzRow.DZ_ImageFileName = Path.GetFileName(currentFullFileName)
               If File.Exists(tmpFullFileName) Then
                  ' Unlike the edit path, this copy does not overwrite an existing file.
                  File.Copy(tmpFullFileName, currentFullFileName)
               End If
            End If

            'add row to the table
            DzTable.Rows.Add(CurrentDzRow)
            sRes = "DONE"

         Case OpenFormMode.Modifica
            'verificare che il record non sia un duplicato di uno già esistente
            If EsisteRecordConCampiUguali(True) Then Return MyDict.GetString("ErrorDuplicatedData")

            'aggiornare il record
            CurrentDzRow.DZ_Description = tbxDZDescription.Text
            CurrentDzRow.DZ_DescriptionExt = tbxDZExtendedDescription.Text

            'aggiornare le proprietà che riguradano l'immagine
            If ImageShortFileName <> "" Then
               Dim tmpFullFileName = GetImgFullFileName(ImgNameType.Temp)
               Dim currentFullFileName = GetImgFullFileName(ImgNameType.Current)
               CurrentDzRow.DZ_ImageFileName = Path.GetFileName(currentFullFileName)
               If File.Exists(tmpFullFileName) Then
                  ' Overwrite is allowed because the zone may already have a saved image under
                  ' this name. If no temp file exists, the image was not changed and only the
                  ' stored name is set.
                  File.Copy(tmpFullFileName, currentFullFileName, True)
               End If
            Else
               ' The stored image is deleted only when the edit is saved, so Cancel after Remove
               ' keeps it.
               Dim initialFullFileName = GetImgFullFileName(ImgNameType.Initial)
               'no image file name
               If File.Exists(initialFullFileName) Then File.Delete(initialFullFileName)
               CurrentDzRow.DZ_ImageFileName = "NO-IMAGE"
            End If

            'pericolo modificato con successo
            sRes = "DONE"

         Case OpenFormMode.Elimina
            Dim sMess As String

            'get childRow count for message box supply
            Dim ephrows_count As Integer = CurrentDzRow.GetDZ_HZRows.Length
            ' Both counts fill the confirmation text as {0} and {1}. Any non-zero count switches
            ' to the message about references.
            Dim lprows_count As Integer = CurrentDzRow.GetDZ_TKRows.Length

            'in assenza di informazioni richiedere all'utente che cosa fare
            If ephrows_count + lprows_count > 0 Then
               'se il pericolo è referenziato chiedew all'utente che cosa fare
               sMess = String.Format(MyDict.GetString("ConfirmDzEpLpRemove"), ephrows_count, lprows_count)
            Else
               'se non ci sono pericoli referenziati per eliminarlo è sufficiente l'ok utente
               sMess = MyDict.GetString("ConfirmRemove")
            End If

            'if the record has no relation simply asks for a confirmation of removing
            'if the record has relations with some EPHs or some LPs then try to solve them
            If MessageBox.Show(sMess, MyDict.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
               Try
                  'as the image needs to be deleted
                  Dim imgFullFileName = GetImgFullFileName(ImgNameType.Current)

                  'execute the command
                  DzTable.RemoveDangerousZonesRow(CurrentDzRow)

                  PictureBox1.Image.Dispose()
                  'as the form is close the image fille must be deleted
                  If File.Exists(imgFullFileName) Then
                     File.Delete(imgFullFileName)
                  End If
                  sRes = "DONE"
               Catch ex As Data.InvalidConstraintException
                  ' The data set refuses the delete while related rows still depend on this zone.
                  sRes = MyDict.GetString("ErrorUnremovableData")
               End Try
            Else
               sRes = "ABORTED"
            End If

         Case Else
            ' The mode name comes first so the message shows which mode was not handled.
            sRes = FormMode.ToString & MyDict.GetString("ErrorInvalidOption")
      End Select
      Return sRes
   End Function

   ''' <summary>
   ''' Option Compare Text makes these comparisons case-insensitive. A match on either description
   ''' alone counts as a duplicate.
   ''' </summary>
   Private Function EsisteRecordConCampiUguali(modoModifica As Boolean) As Boolean
      '**[137] BUG FIX
      'Se in una prima fase il pericolo viene lasciato senza descrizione, al momento di salvare avviene l'eccezione
      'in DangerousZonesEditor nel momento in cui il sistema cerca nella tabella dei pericoli un pericolo senza descrizione.
      'Una volta risolta questa eccezione appare una nuova eccezione in DzTable.
      'Questa eccezione dovrebbe apparire se non fossere presenti eccezioni nel DangerousZoneEditor. Per non correre il
      'rischio di generare due eccezioni di seguito, si aggiunge un controllo alla procedura "Private Function EsisteRecordConCampiUguali(ByVal modoModifica As Boolean) As Boolean".

      'cicla tutti i pericoli nella tabella della modifica
      For Each termRow As [Lib].DocumentModel.DangerousZonesRow In DzTable.Rows

         'cerca l'eventuale pericolo uguale
         If FormMode = OpenFormMode.Modifica Then
            'in modalità modifica salta la riga in esame
            If Not IsNothing(CurrentDzRow) Then
               ' In edit mode the row being edited is skipped, so keeping its own text is not a
               ' duplicate. A new row is not in the table yet, so it needs no skip.
               If CurrentDzRow.DZ_Id = termRow.DZ_Id Then Continue For
            End If
            'in modalità modifica se una dalle righe esistenti ha lo stesso nome del pericolo corrente errore
            If tbxDZDescription.Text = termRow.DZ_Description Then Return True
            If tbxDZExtendedDescription.Text = termRow.DZ_DescriptionExt Then Return True
         Else
            'in modalità nuovo pericolo se una dalle righe esistenti ha lo stesso nome del pericolo corrente errore
            If tbxDZDescription.Text = termRow.DZ_Description Then Return True
            If tbxDZExtendedDescription.Text = termRow.DZ_DescriptionExt Then Return True
         End If

      Next

      'non sono stati trovati duplicati
      Return False
   End Function

   Private Function GetImgFullFileName(type As ImgNameType) As String
      If IsNothing(CurrentDzRow) Then Return String.Empty
      ' A deleted row cannot give its id, so callers get an empty name instead.
      If CurrentDzRow.RowState = DataRowState.Deleted Then Return String.Empty
      Dim sFileName As String
      Select Case type
         Case ImgNameType.Temp
            ' DZ_Id 7 gives "dz_0007_TEMP.jpg". The folder name is joined with no separator, so
            ' TmpImgFolderName must already end with one.
            sFileName = CurrentDoc.TmpImgFolderName & String.Format("dz_{0:D4}_{1}.jpg", CurrentDzRow.DZ_Id, "TEMP")
         Case ImgNameType.Initial
            sFileName = CurrentDoc.TmpImgFolderName & CurrentDzRow.DZ_ImageFileName
         Case ImgNameType.Current
            ' DZ_Id 7 gives "dz_0007.jpg". This is the name a saved image always takes, whatever
            ' name the row had before.
            sFileName = CurrentDoc.TmpImgFolderName & String.Format("dz_{0:D4}.jpg", CurrentDzRow.DZ_Id)
         Case Else
            sFileName = ""
      End Select
      Return sFileName
   End Function

   Private Sub LoadInitialImageInPictureBox()
      If Not ImageShortFileName = "" Then
         PictureBox1.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(GetImgFullFileName(ImgNameType.Initial))))
      Else
         ' A blank 200x200 bitmap keeps PictureBox1.Image set, so the Dispose calls on close, save
         ' and remove never meet Nothing.
         PictureBox1.Image = New Bitmap(200, 200)
      End If
   End Sub

End Class
