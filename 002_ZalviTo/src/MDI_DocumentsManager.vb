' Runs the main MDI window that hosts DocumentEditor children. Startup applies the saved or
' default UI language, then the options (autosave timer and the CorrettoreOrtografico singleton),
' then the recent-files menu. ApplyOptions runs again whenever the language or the options change.
' File commands create, open, save and merge documents through DocumentEditor, treat a child's
' Text as its path and feed RecentFilesController, while most other menu commands are forwarded to
' the active child. Window placement is written to My.Settings on closing and read back on load;
' Option Compare Text makes the = string comparisons here case-insensitive.
Option Compare Text

Imports ZalviTo.NHunspellControls
Imports Infralution.Localization
Imports System.Globalization
Imports System.IO

Public Class MDI_DocumentsManager
    ''' <summary>
    ''' Counts documents created through the wizard during this session. It only grows, so a closed
    ''' document's number is never reused in a later title.
    ''' </summary>
    Private newDocumentsNumer As Integer = 0
    ''' <summary>
    ''' Holds a Boolean: True from ResizeBegin to ResizeEnd. Resize reads it to tell a user drag
    ''' from a programmatic change such as maximizing.
    ''' </summary>
    Private ManualResizingMode As Object = False
    ''' <summary>
    ''' Set only by KillMe and exposed through HasBeenKilled. Nothing in this class clears it again.
    ''' </summary>
    Private _MdiKilled As Boolean = False
    ''' <summary>
    ''' Lets KillMe pass itself to Invoke when it is called from a thread other than the UI thread.
    ''' </summary>
    Delegate Sub CloseCallback()



#Region "Localization"
    ''' <summary>
    ''' Attached only after the combo box has been filled at startup, so filling it does not run
    ''' this handler. The choice is stored in settings so the next start uses it too.
    ''' </summary>
    Private Sub TsCmbLanguageSelection_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim newlang As String = tsCmbLanguageSelection.ComboBox.SelectedValue.ToString
        My.Settings.APP_Localization = newlang
        ChangeLocalization(newlang)
    End Sub

    ''' <summary>
    ''' Setting ApplicationUICulture is what relocalizes the open forms. ApplyOptions follows so the
    ''' spell-checker language tracks the combo box.
    ''' </summary>
    Private Sub ChangeLocalization(lang As String)
        CultureManager.ApplicationUICulture = New CultureInfo(lang)
        ' AppHelp is joined directly to the file name, so it must end with a path separator. For
        ' example, "it" selects ZalviToHelp-it.chm.
        MainHelpProvider.HelpNamespace = $"{AppFolders.AppHelp}ZalviToHelp-{lang}.chm"
        ' ApplyOptions reads the combo box, not lang. At startup the combo box is filled only
        ' after this call, and ApplyOptions runs again once it is filled.
        ApplyOptions()
    End Sub

#End Region


#Region "Startup"
    ''' <summary>
    ''' Any exception from the designer setup or the startup sequence ends the process with exit
    ''' code -1. No message is shown.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            StartupSequence()
        Catch ex As Exception
            Environment.Exit(-1)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The language comes first, so later text reads in that culture, and the
    ''' handler is attached after the combo box is filled. The mode manager starts before
    ''' authorizations and options are applied. The recent-files menu is built before it subscribes
    ''' to later changes.
    ''' </summary>
    Private Sub StartupSequence()
        ' A blank stored value keeps AppLocalization's own default language.
        If Not String.IsNullOrWhiteSpace(My.Settings.APP_Localization) Then
            AppLocalization.Lang = My.Settings.APP_Localization
        End If
        ChangeLocalization(AppLocalization.Lang)
        AppLocalization.FillLanguageSelectionComboBox(tsCmbLanguageSelection.ComboBox)
        AddHandler tsCmbLanguageSelection.SelectedIndexChanged, AddressOf TsCmbLanguageSelection_SelectedIndexChanged

        AppModeManager.Startup()
        ApplyAuthorizations()
        ApplyOptions()
        UpdateRecentFilesMenu()
        ' From here on, each time the controller raises this event the whole menu is rebuilt from
        ' My.Settings.
        AddHandler RecentFilesController.Instance.ReceltyUsedFileList_Modified,
                    AddressOf UpdateRecentFilesMenu
    End Sub


#End Region

#Region "Autorizzazioni e Modalità"
    ''' <summary>
    ''' Shows the harmonised-standards editor item without checking any mode or authorization.
    ''' </summary>
    Private Sub ApplyAuthorizations()
        EditHarmonisedStandaredToolStripMenuItem.Visible = True
    End Sub
#End Region

#Region "Opzioni"
    ''' <summary>
    ''' Pushes the current options into the timer, the spell checker and the status bar, and saves
    ''' them. It runs at startup, after a language change and after the options dialog is confirmed
    ''' with OK.
    ''' </summary>
    Private Sub ApplyOptions()
        ' The interval is in minutes; for example, 5 becomes 60000 * 5 = 300000 ms. An interval of
        ' zero or less turns autosave off even when it is enabled.
        If (AppOptions.AutoSaveEnabled AndAlso AppOptions.AutoSaveInterval > 0) Then
            AutoSaveTimer.Interval = 60000 * AppOptions.AutoSaveInterval
            AutoSaveTimer.Enabled = AppOptions.AutoSaveEnabled
        Else
            AutoSaveTimer.Enabled = False
        End If


        CorrettoreOrtografico.GetInstance().LangFilesPath = AppFolders.AppLang

        ' SelectedValue is an Object, so this is a late-bound, case-insensitive test. "it" or "IT"
        ' select Italian. Any other value, including no selection, selects English.
        If tsCmbLanguageSelection.ComboBox.SelectedValue = "it" Then
            CorrettoreOrtografico.GetInstance().Lang = LANG.it
        Else
            CorrettoreOrtografico.GetInstance().Lang = LANG.en
        End If
        CorrettoreOrtografico.GetInstance().SetCorrezioneAbilitata(AppOptions.SpellCheck)
        CorrettoreOrtografico.GetInstance().SetConsiglioSinonimiAbilitato(AppOptions.Thesaurus)

        ' Saves the configuration on every call, including the calls made during startup.
        AppOptions.SaveConfigs()

        If (AutoSaveTimer.Enabled) Then
            ' Shows the interval in whole minutes. For example, 300000 / 60000 = 5 shows "5".
            ToolStripStatusLabel1.Text = String.Format("{0:0}", AutoSaveTimer.Interval / 60000)
        Else
            ToolStripStatusLabel1.Text = MyDict.GetString("AUTOSAVE-DISABLED")
        End If

        ' The buttons show the checker's state as read back after the setters, not the requested
        ' options.
        CorrettoreToolStripButton.Checked = CorrettoreOrtografico.GetInstance().CorrezioneAbilitata
        SinonimiToolStripButton.Checked = CorrettoreOrtografico.GetInstance().ConsiglioSinonimiAbilitato
    End Sub
#End Region


#Region "Gestione della lista dei file recenti"
    ''' <summary>
    ''' Rebuilds the submenu with one item per stored path, in stored order. A missing list leaves
    ''' it empty. Each item's Text is the path, which the click handler reads back.
    ''' </summary>
    Private Sub UpdateRecentFilesMenu()
        RecentFilesToolStripMenuItem.DropDownItems.Clear()
        If (My.Settings.RecentlyUsedFiles IsNot Nothing) Then
            For Each stringItem As String In My.Settings.RecentlyUsedFiles
                Dim RecentFileItem As ToolStripMenuItem = RecentFilesToolStripMenuItem.DropDownItems.Add(stringItem)
                AddHandler RecentFileItem.Click, AddressOf RecentFilesToolStripMenuItem_Click
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the path from the clicked item's text. A file that no longer exists is ignored without
    ''' a message and stays in the list.
    ''' </summary>
    Friend Sub RecentFilesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedFile As String = CType(sender, ToolStripMenuItem).Text
        If (System.IO.File.Exists(selectedFile)) Then
            OpenFile(selectedFile)
        End If
    End Sub
#End Region


#Region "Salvataggio configurazione utente"
#Region "Form Load"
    ''' <summary>
    ''' A minimized window is stored as Normal with its RestoreBounds, so the next start does not
    ''' open minimized. Any other state stores the current Location and Size as they are.
    ''' </summary>
    Private Sub StoreUserSettings()
        If Me.WindowState = FormWindowState.Minimized Then
            My.Settings.MDI_WindowState = FormWindowState.Normal
            My.Settings.MDI_Location = Me.RestoreBounds.Location
            My.Settings.MDI_Size = Me.RestoreBounds.Size
        Else
            My.Settings.MDI_WindowState = Me.WindowState
            My.Settings.MDI_Location = Me.Location
            My.Settings.MDI_Size = Me.Size
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' A negative stored state matches no FormWindowState value. The window is then maximized and
    ''' the stored location and size are not used.
    ''' </summary>
    Private Sub MDI_DocumentsManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set form size and location to previous settings
        If My.Settings.MDI_WindowState < 0 Then
            Me.WindowState = FormWindowState.Maximized
            Return
        End If
        ' Manual start position is needed, or Windows Forms would place the window itself and
        ' ignore the stored Location.
        Me.StartPosition = FormStartPosition.Manual
        Me.WindowState = My.Settings.MDI_WindowState
        Me.Location = My.Settings.MDI_Location
        Me.Size = My.Settings.MDI_Size
    End Sub
#End Region

#Region "Gestione Ridimensionamento"
    ''' <summary>
    ''' The background image is removed while the user drags the frame and put back in ResizeEnd.
    ''' </summary>
    Private Sub MDI_DocumentsManager_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        ManualResizingMode = True
        BackgroundImage = Nothing
    End Sub

    Private Sub MDI_DocumentsManager_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If (ManualResizingMode) Then
            ' The localized RESIZING format receives the location as {0} and the size as {1}.
            ToolStripStatusLabel_SIZE.Text = String.Format(MyDict.GetString("RESIZING"), Location.ToString, Size.ToString)
        Else
            ToolStripStatusLabel_SIZE.Text = String.Empty
        End If
    End Sub

    Private Sub MDI_DocumentsManager_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        ToolStripStatusLabel_SIZE.Text = String.Empty
        ManualResizingMode = False
        BackgroundImage = My.Resources.logo_solrenix_solutions
    End Sub
#End Region

#Region "Gestione Apertura/Chiusura files"
    ''' <summary>
    ''' Opens the new-document wizard in the currently selected language. Cancel returns at once. On
    ''' OK the counter is raised before GetNew, so a failed creation still uses up a number. The
    ''' third new document, for example, formats NEW-DOC-NAME with 3. If GetNew returns Nothing,
    ''' nothing is shown.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) _
                                                        Handles NewToolStripButton.Click, NewToolStripMenuItem.Click, NewWindowToolStripMenuItem.Click
        Dim DocumentEditorChild As DocumentEditor = Nothing
        Try
            If (NewDocumentWizzard.OpenDialog(CType(tsCmbLanguageSelection.ComboBox.SelectedValue, String)) = System.Windows.Forms.DialogResult.OK) Then
                newDocumentsNumer += 1
                DocumentEditorChild = DocumentEditor.GetNew(NewDocumentWizzard.DocOptions)
                If (DocumentEditorChild IsNot Nothing) Then
                    DocumentEditorChild.MdiParent = Me
                    DocumentEditorChild.Text = String.Format(MyDict.GetString("NEW-DOC-NAME"), newDocumentsNumer)

                    ' The first menu item is checked by its runtime class name. When it is the
                    ' system menu item, its image becomes the new child's icon, and the strip's
                    ' height is put back to its value before the image change.
                    If (TypeName(MenuStrip.Items.Item(0)) = "SystemMenuItem") Then
                        Dim h As Long = MenuStrip.Height
                        MenuStrip.Items.Item(0).Image = DocumentEditorChild.Icon.ToBitmap
                        MenuStrip.Height = h
                    End If
                    DocumentEditorChild.WindowState = FormWindowState.Maximized
                    DocumentEditorChild.Show()
                End If
            Else
                Return
            End If
        Catch ex As Exception
            ' Before the error goes to BugsController, a child that was already created is passed
            ' to RemoveOwnedForm.
            If (Not IsNothing(DocumentEditorChild)) Then RemoveOwnedForm(DocumentEditorChild)
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub MDI_DocumentsManager_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StoreUserSettings()
    End Sub

    ''' <summary>
    ''' Lets the user choose a file in FolderDocumentsVm3, then opens it the same way as the
    ''' OpenFile(String) overload. The file reaches the recent list only when the editor is created.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) _
                                                Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        Dim DocumentEditorChild As DocumentEditor = Nothing
        Try
            Dim OpenFileDialog As New OpenFileDialog With {.InitialDirectory = AppOptions.FolderDocumentsVm3,
                                                           .Filter = MyDict.GetString("OPEN-FILE-FILTER")}

            If (OpenFileDialog.ShowDialog(Me) = DialogResult.OK) Then
                Dim selectedFile As String = OpenFileDialog.FileName

                ' The check compares only file names without folder and extension,
                ' case-insensitively. For example, C:\a\Plan.vm3 and D:\b\plan.bak count as
                ' already open, and the second one is refused with a warning.
                For Each child As Form In MdiChildren
                    If (Path.GetFileNameWithoutExtension(DirectCast(child, DocumentEditor).Text) =
                        Path.GetFileNameWithoutExtension(selectedFile)) Then
                        MessageBox.Show(MyDict.GetString("FILE-OPENED"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                Next

                DocumentEditorChild = DocumentEditor.GetNew(selectedFile)
                If (DocumentEditorChild IsNot Nothing) Then
                    DocumentEditorChild.MdiParent = Me
                    DocumentEditorChild.Text = selectedFile

                    If (TypeName(MenuStrip.Items.Item(0)) = "SystemMenuItem") Then
                        Dim h As Long = MenuStrip.Height
                        MenuStrip.Items.Item(0).Image = DocumentEditorChild.Icon.ToBitmap
                        MenuStrip.Height = h
                    End If
                    DocumentEditorChild.WindowState = FormWindowState.Maximized
                    DocumentEditorChild.Show()
                    RecentFilesController.Instance.PutOnTop(selectedFile)
                End If

            End If

        Catch ex As Exception
            If (Not IsNothing(DocumentEditorChild)) Then RemoveOwnedForm(DocumentEditorChild)
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a given path without a dialog; the recent-files handler checks that the file exists
    ''' before calling it. The title becomes the full path, which later duplicate checks and Save As
    ''' rely on.
    ''' </summary>
    Friend Sub OpenFile(ByVal FileName As String)
        Dim DocumentEditorChild As DocumentEditor = Nothing
        Try
            For Each child As Form In MdiChildren
                If (Path.GetFileNameWithoutExtension(DirectCast(child, DocumentEditor).Text) =
                    Path.GetFileNameWithoutExtension(FileName)) Then
                    MessageBox.Show(MyDict.GetString("FILE-OPENED"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            Next

            DocumentEditorChild = DocumentEditor.GetNew(FileName)
            If (DocumentEditorChild IsNot Nothing) Then
                DocumentEditorChild.MdiParent = Me
                DocumentEditorChild.Text = FileName

                If (TypeName(MenuStrip.Items.Item(0)) = "SystemMenuItem") Then
                    Dim h As Long = MenuStrip.Height
                    MenuStrip.Items.Item(0).Image = DocumentEditorChild.Icon.ToBitmap
                    MenuStrip.Height = h
                End If
                DocumentEditorChild.WindowState = FormWindowState.Maximized
                DocumentEditorChild.Show()
                RecentFilesController.Instance.PutOnTop(FileName)
            End If
        Catch ex As Exception
            If (Not IsNothing(DocumentEditorChild)) Then RemoveOwnedForm(DocumentEditorChild)
            BugsController.ShowNotification(ex)
        End Try
    End Sub
#End Region

#Region "Salva file"
    ''' <summary>
    ''' A document never saved goes through Save As. Otherwise Salva's result picks the message: OK
    ''' reports success, Abort shows a warning, and any other value reports a cancel. A plain save
    ''' does not touch the recent-files list.
    ''' </summary>
    Private Sub SaveFile_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim docEditor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                If docEditor.IsNewDocument Then
                    SaveFileAs_Click(sender, e)
                Else
                    Dim result As DialogResult = docEditor.Salva
                    If (result = DialogResult.OK) Then
                        MessageBox.Show(MyDict.GetString("SAVE_OK"), MyDict.GetString("SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf (result = DialogResult.Abort) Then
                        MessageBox.Show(MyDict.GetString("SAVE_Abort"), MyDict.GetString("SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        MessageBox.Show(MyDict.GetString("SAVE_Cancel"), MyDict.GetString("SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub SaveFileAs_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim SaveFileDialog As New SaveFileDialog With {.InitialDirectory = AppOptions.FolderDocumentsVm3,
                                                        .Filter = MyDict.GetString("SAVE-FILE-FILTER")}
                If (SaveFileDialog.ShowDialog(Me) = DialogResult.OK) Then
                    Dim selectedFile As String = SaveFileDialog.FileName

                    ' The reference is kept because ActivateMdiChild(Nothing) below changes
                    ' ActiveMdiChild. This is the child that is reactivated afterwards.
                    Dim activeDoc As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)

                    Dim result As DialogResult = activeDoc.SalvaConNome(selectedFile)
                    If (result = DialogResult.OK) Then
                        ' Only a successful save moves the new path to the top of the recent
                        ' files.
                        RecentFilesController.Instance.PutOnTop(selectedFile)
                        MessageBox.Show(MyDict.GetString("SAVE_OK"), MyDict.GetString("SAVEAS"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf (result = DialogResult.Abort) Then
                        MessageBox.Show(MyDict.GetString("SAVE_Abort"), MyDict.GetString("SAVEAS"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        MessageBox.Show(MyDict.GetString("SAVE_Cancel"), MyDict.GetString("SAVEAS"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The title becomes the chosen path only when the save succeeds. The duplicate
                    ' check and the recent-files menu treat a child's Text as its path.
                    If (result = DialogResult.OK) Then ActiveMdiChild.Text = selectedFile
                    ' Deactivating and reactivating the same child forces an activation change, so
                    ' anything that follows the active child picks up the new title.
                    ' Mono cannot activate Nothing; its ActivateMdiChild raises the change by itself.
                    If Type.GetType("Mono.Runtime") Is Nothing Then ActivateMdiChild(Nothing)
                    ActivateMdiChild(activeDoc)
                End If
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
#End Region

#Region "Gestione Merge"
    ''' <summary>
    ''' Merges a chosen file into the active document only when the dialog returns OK and the file
    ''' exists. The document's title and the recent-files list are left unchanged.
    ''' </summary>
    Private Sub MergeFile_Click(sender As Object, e As EventArgs) Handles MergeToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                Dim OpenFileDialog As New OpenFileDialog With {.InitialDirectory = AppOptions.FolderDocumentsVm3,
                                                       .Filter = MyDict.GetString("OPEN-FILE-FILTER")}
                If (OpenFileDialog.ShowDialog(Me) = DialogResult.OK AndAlso File.Exists(OpenFileDialog.FileName)) Then
                    DocAldeNor.TryMerge(OpenFileDialog.FileName)
                End If
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
#End Region
#End Region

#Region "Correzione Ortografica e Dizionario Sinonimi"
    ''' <summary>
    ''' Asks the checker for the state shown on the button, then shows what it actually took.
    ''' Turning it on re-enables the thesaurus button from AppOptions.Thesaurus. Turning it off
    ''' disables and unchecks that button, but does not call the checker's thesaurus setter.
    ''' </summary>
    Private Sub CorrettoreToolStripButton_Click(sender As Object, e As EventArgs) Handles CorrettoreToolStripButton.Click
        CorrettoreOrtografico.GetInstance().SetCorrezioneAbilitata(CorrettoreToolStripButton.Checked)
        CorrettoreToolStripButton.Checked = CorrettoreOrtografico.GetInstance().CorrezioneAbilitata
        If (CorrettoreOrtografico.GetInstance().CorrezioneAbilitata) Then
            SinonimiToolStripButton.Enabled = True
            SinonimiToolStripButton.Checked = AppOptions.Thesaurus
            CorrettoreOrtografico.GetInstance().SetConsiglioSinonimiAbilitato(SinonimiToolStripButton.Checked)
        Else
            SinonimiToolStripButton.Enabled = False
            SinonimiToolStripButton.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the checker's thesaurus state as read back after the request.
    ''' </summary>
    Private Sub SinonimiToolStripButton_Click(sender As Object, e As EventArgs) Handles SinonimiToolStripButton.Click
        CorrettoreOrtografico.GetInstance().SetConsiglioSinonimiAbilitato(SinonimiToolStripButton.Checked)
        SinonimiToolStripButton.Checked = CorrettoreOrtografico.GetInstance().ConsiglioSinonimiAbilitato
    End Sub
#End Region

    ''' <summary>
    ''' If a child's Close throws, the loop stops early. The remaining children stay open, so the
    ''' count check below skips Application.Exit.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                                                            Handles ExitToolStripMenuItem.Click
        Dim FormToClose As Form
        Try
            ' MdiChildren returns an array snapshot, so closing children does not disturb the
            ' loop. Application.Exit raises FormClosing, which stores the window settings.
            For Each FormToClose In MdiChildren
                FormToClose.Close()
            Next
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
        ' It runs only once every child has closed: Mono's Application.Exit does not ask a child
        ' kept open by Cancel again, and would end the program, losing its changes.
        If MdiChildren.Length = 0 Then Application.Exit()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CutToolStripMenuItem.Click
        ' Works on the active document's focused text box. When FocusedTextBox returns Nothing,
        ' the null-conditional call does nothing.
        If (Not IsNothing(ActiveMdiChild)) Then CType(ActiveMdiChild, DocumentEditor).FocusedTextBox()?.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyToolStripMenuItem.Click
        If (Not IsNothing(ActiveMdiChild)) Then CType(ActiveMdiChild, DocumentEditor).FocusedTextBox()?.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteToolStripMenuItem.Click
        If (Not IsNothing(ActiveMdiChild)) Then CType(ActiveMdiChild, DocumentEditor).FocusedTextBox()?.Paste()
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                                Handles ToolBarToolStripMenuItem.Click
        ' The item's own Checked state decides visibility, so the menu and the toolbar stay in
        ' step.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                                Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Clicking the autosave status label also opens the options. Options are applied only on OK.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles OptionsToolStripMenuItem.Click, ToolStripStatusLabel1.Click
        Try
            If (AppOptionsEditor.ShowDialog() = DialogResult.OK) Then
                ApplyOptions()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This and the document commands below forward to the active DocumentEditor. Without an active
    ''' child nothing happens, and exceptions go to BugsController.
    ''' </summary>
    Private Sub OpzioniDocumentoCorrenteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles OpzioniDocumentoCorrenteToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.OpzioniDocumento()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub EHSRManagementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles EHSRManagementToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.GestioneElenchiRES()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub NormsHealthAndSecurityRequiremenstToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles NormsHealthAndSecurityRequiremenstToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.GestioneElenchiRS()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub CheckStandardsExpirationDateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles CheckStandardsExpirationDateToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.VerificaValiditaNormeArmonizzate()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub SalvaElenchiPersonalizzatiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SalvaElenchiPersonalizzatiToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.SaveCustomLists()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

#Region "Layout gestione finestre contenitore per le MDI Children"
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Closes the children like Exit but keeps the program open. An exception stops the loop and
    ''' leaves the remaining children open.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim FormToClose As Form
        Try
            For Each FormToClose In MdiChildren
                FormToClose.Close()
            Next
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.ShowDialog()
    End Sub
#End Region

    ''' <summary>
    ''' Asks each child to save itself, then shows the interval and the time of this run. For
    ''' example, a 5-minute interval ticking at 14:30 passes 5 and "14.30". The loop variable is
    ''' typed DocumentEditor, so each child is converted to that type.
    ''' </summary>
    Private Sub AutoSaveTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles AutoSaveTimer.Tick
        Try
            Dim FormToAutoSave As DocumentEditor
            For Each FormToAutoSave In MdiChildren
                FormToAutoSave.SalvataggioAutomatico()
            Next

            If (AutoSaveTimer.Enabled) Then
                ToolStripStatusLabel1.Text = String.Format(MyDict.GetString("AUTOSAVE-ENABLED-LASTSAVE"), CType(AutoSaveTimer.Interval / 60000, Double), Now.ToString("HH.mm"))
            Else
                ToolStripStatusLabel1.Text = MyDict.GetString("AUTOSAVE-DISABLED")
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Can be called from any thread. Off the UI thread it calls itself again through Invoke, which
    ''' waits, so the flag is always set on the UI thread. It only sets the flag and does not close
    ''' the form.
    ''' </summary>
    Public Sub KillMe()
        If Me.InvokeRequired Then
            Dim d As New CloseCallback(AddressOf KillMe)
            Invoke(d)
        Else
            _MdiKilled = True
        End If
    End Sub

    Friend ReadOnly Property HasBeenKilled As Boolean
        Get
            Return _MdiKilled
        End Get
    End Property

    Private Sub ReportPagesOptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles ReportPagesOptionsToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.FormattazioneReports()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub HarmonisedStandardsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles HarmonisedStandardsToolStripMenuItem.Click
        Try
            If (Not IsNothing(ActiveMdiChild)) Then
                Dim DocAldeNor As DocumentEditor = CType(ActiveMdiChild, DocumentEditor)
                DocAldeNor.NormeArmonizzate()
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each report of the Reports menu runs the same report button of the active document window.
    ''' </summary>
    Private Sub ReportMenuItem_Click(sender As Object, e As EventArgs) Handles RelazioneAldeNorToolStripMenuItem.Click,
            DeclarationOfConformityMenuItem.Click, Annex1EHSRCompleteToolStripMenuItem.Click, Annex1EHSRShortVersionToolStripMenuItem.Click,
            Allegato2ElencoDeiPericoliToolStripMenuItem.Click, Allegato3ElencoDelleFigureToolStripMenuItem.Click,
            Allegato4ElencoDeiRischiResiduiToolStripMenuItem.Click, Annex5SPToolStripMenuItem.Click,
            Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem.Click, Annex6PPEForEachTaskToolStripMenuItem.Click
        ' TryCast returns Nothing for a missing or non-DocumentEditor child, which ends the
        ' handler quietly.
        Dim doc As DocumentEditor = TryCast(ActiveMdiChild, DocumentEditor)
        If IsNothing(doc) Then Return
        ' The map is rebuilt on each click because the target buttons belong to whichever document
        ' is active. It covers the ten menu items this handler listens to.
        Dim buttons As New Dictionary(Of Object, ToolStripItem) From {
            {RelazioneAldeNorToolStripMenuItem, doc.ReportAldenor_ToolStripButton}, {DeclarationOfConformityMenuItem, doc.ReportDkConf_ToolStripButton},
            {Annex1EHSRCompleteToolStripMenuItem, doc.ReportA1_CompleteToolStripMenuItem}, {Annex1EHSRShortVersionToolStripMenuItem, doc.ReportA1_ShortVersionToolStripMenuItem},
            {Allegato2ElencoDeiPericoliToolStripMenuItem, doc.ReportA2_ToolStripButton}, {Allegato3ElencoDelleFigureToolStripMenuItem, doc.ReportA3_ToolStripButton},
            {Allegato4ElencoDeiRischiResiduiToolStripMenuItem, doc.ReportA4_ToolStripButton}, {Annex5SPToolStripMenuItem, doc.ReportA5_ToolStripButton},
            {Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem, doc.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem},
            {Annex6PPEForEachTaskToolStripMenuItem, doc.ReportA6_PPEForEachTaskToolStripMenuItem}}
        ' PerformClick runs the document's own report button, so each report runs the same way as
        ' from the document's toolbar.
        buttons(sender).PerformClick()
    End Sub

    Private Sub HarmonizedStandardsEditorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles HarmonizedStandardsEditorToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Opens the harmonised-standards editor as a modal dialog owned by this window.
    ''' ApplyAuthorizations makes this item visible.
    ''' </summary>
    Private Sub EditHarmonisedStandaredToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditHarmonisedStandaredToolStripMenuItem.Click
        HsNormsEditor.ShowDialog(Me)
    End Sub
End Class
