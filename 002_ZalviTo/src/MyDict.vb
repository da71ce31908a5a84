' Holds the application's user-interface texts in English and Italian and looks them up by code. A
' shared dictionary maps a two-letter language code to a table from text code to text. The shared
' constructor fills it once, before any member is first used. GetString takes the language from
' the application UI culture and GetLocString takes it from its argument; both fall back to
' English only when the whole language is missing. The caption functions at the end bypass the
' dictionary and switch on the culture directly.
Option Compare Text

Public Class MyDict

#Region "Singleton Pattern"
	Private Shared _Instance As MyDict

	''' <summary>
	''' Every member is Shared, so an instance created here carries no state of its own.
	''' </summary>
	Public Sub New()
	End Sub
#End Region

	''' <summary>
	''' The outer key is the language code and the inner key is the text code. Both dictionaries use
	''' the default ordinal comparer, so lookups are case-sensitive even under Option Compare Text:
	''' "SAVE" is found and "Save" is not.
	''' </summary>
	Private Shared _DICT As New Dictionary(Of String, Dictionary(Of String, String))
	''' <summary>
	''' This is the fallback language for cultures not present in _DICT. It must be one of the
	''' languages FillMyDict adds, or the fallback branches throw KeyNotFoundException.
	''' </summary>
	Shared defLang As String = "en"

	''' <summary>
	''' With an Italian UI culture, GetString("SAVE") returns "Salva"; with French the language is
	''' absent, so the English "Save" comes back. A code missing from a language that is present
	''' yields an empty string rather than the English text.
	''' </summary>
	Public Shared Function GetString(code As String) As String
		' TwoLetterISOLanguageName reduces a regional culture such as it-CH to "it", so regional
		' variants share one table.
		Dim culture As String = Infralution.Localization.CultureManager.ApplicationUICulture.TwoLetterISOLanguageName
		If _DICT.ContainsKey(culture) Then
			If _DICT(culture).ContainsKey(code) Then
				Return _DICT(culture)(code)
			Else
				Return ""
			End If
		Else
			If _DICT(defLang).ContainsKey(code) Then
				Return _DICT(defLang)(code)
			Else
				Return ""
			End If
		End If
	End Function
	''' <summary>
	''' Works the same as GetString, but the caller gives the language. Because the outer key
	''' comparison is case-sensitive, "IT" is not matched and falls back to English.
	''' GetLocString("de", "END") returns "END" and GetLocString("it", "NOPE") returns "".
	''' </summary>
	Public Shared Function GetLocString(lang As String, code As String) As String
		If _DICT.ContainsKey(lang) Then
			If _DICT(lang).ContainsKey(code) Then
				Return _DICT(lang)(code)
			Else
				Return ""
			End If
		Else
			If _DICT(defLang).ContainsKey(code) Then
				Return _DICT(defLang)(code)
			Else
				Return ""
			End If
		End If
	End Function

#Region "P R I V A T E"
	''' <summary>
	''' Shared field initializers run before this body, so _DICT already exists when FillMyDict adds
	''' to it. Any exception thrown here surfaces as TypeInitializationException, and MyDict stays
	''' unusable for the rest of the process.
	''' </summary>
	Shared Sub New()
		FillMyDict()
	End Sub
	''' <summary>
	''' Dictionary.Add throws on a repeated key, so adding a code twice to the same language breaks
	''' the whole class at first use. The two language tables must be created before any text is
	''' added to them.
	''' </summary>
	Private Shared Sub FillMyDict()
		_DICT.Add("en", New Dictionary(Of String, String))
		_DICT.Add("it", New Dictionary(Of String, String))

		' The ampersand marks the next letter as the keyboard access key when the text is shown on
		' a Windows Forms menu item or button.
		_DICT("en").Add("_COPY", "&Copy")
		_DICT("it").Add("_COPY", "&Copia")
		_DICT("en").Add("_PASTE", "&Paste")
		_DICT("it").Add("_PASTE", "&Incolla")

#Region "AddChildForm"
		' When formatted with String.Format, {0:0} prints the first argument with no decimals, so
		' 7.3 gives "7"; {1} is inserted as given.
		_DICT("en").Add("AUTOSAVE-ENABLED-LASTSAVE", "{0:0} - Last save: {1}")
		_DICT("it").Add("AUTOSAVE-ENABLED-LASTSAVE", "{0:0} - Ultimo salvataggio: {1}")
		_DICT("en").Add("AUTOSAVE-DISABLED", "Disabled")
		_DICT("it").Add("AUTOSAVE-DISABLED", "Disabilitato")
		_DICT("en").Add("RESIZING", "Location: {0} - Size: {1}")
		_DICT("it").Add("RESIZING", "Posizione: {0} - Dimensioni: {1}")

#End Region

#Region "AldeNorBook"
		' Entries come in English and Italian pairs under the same code. A code added to only one
		' language returns an empty string from GetString when the UI culture is the other
		' language.
		_DICT("en").Add("NEW-DOC-NAME", "New document ({0})")
		_DICT("it").Add("NEW-DOC-NAME", "Nuovo documento ({0})")
		' This uses file-dialog filter syntax: a description, a vertical bar, then the wildcard
		' pattern. Both languages use the same text.
		_DICT("en").Add("OPEN-FILE-FILTER", "File ZalviTo 3 (*.vm3)|*.vm3")
		_DICT("it").Add("OPEN-FILE-FILTER", "File ZalviTo 3 (*.vm3)|*.vm3")
		_DICT("en").Add("FILE-OPENED", "This file is in use")
		_DICT("it").Add("FILE-OPENED", "Questo file è già in uso")
		' vbNewLine splits the message into lines, and {0} is left for a value supplied at
		' formatting time.
		_DICT("en").Add("APP-OUT-OF-FATE", "This file has been created or modified with a newer version fo this application." & vbNewLine & "Download the new version to edit this file." & vbNewLine & "{0}")
		_DICT("it").Add("APP-OUT-OF-FATE", "Questo file è stato creato o modificato con una versione più recente dell'applicazione." & vbNewLine & "Scarica la nuova versione per modificare questo file." & vbNewLine & "{0}")
		_DICT("en").Add("SAVE-FILE-FILTER", "File ZalviTo 3 (*.vm3)|*.vm3")
		_DICT("it").Add("SAVE-FILE-FILTER", "File ZalviTo 3 (*.vm3)|*.vm3")
		_DICT("en").Add("SAVE", "Save")
		_DICT("it").Add("SAVE", "Salva")
		_DICT("en").Add("SAVEAS", "Save as ...")
		_DICT("it").Add("SAVEAS", "Salva con nome ...")
		_DICT("en").Add("SAVE_OK", "File succesfully saved")
		_DICT("it").Add("SAVE_OK", "File salvato correttamente")
		_DICT("en").Add("SAVE_Cancel", "File unchanged since last saving")
		_DICT("it").Add("SAVE_Cancel", "Il file non è stato modificato dall'ultimo salvataggio")
		_DICT("en").Add("SAVE_Abort", "File saving error")
		_DICT("it").Add("SAVE_Abort", "Errore nel salvataggio del file")
#End Region

		_DICT("en").Add("NEXT", "NEXT >")
		_DICT("it").Add("NEXT", "AVANTI >")
		_DICT("en").Add("END", "END")
		_DICT("it").Add("END", "FINE")
		' The code reads like a control property path, but it is still just a dictionary key,
		' matched exactly and case-sensitively.
		_DICT("en").Add("LabHeader.Text", "Select hazards if present" & vbNewLine & "Type: ")
		_DICT("it").Add("LabHeader.Text", "Selezionare i pericoli presenti" & vbNewLine & "Categoria: ")
		_DICT("en").Add("QuickEvaluation", "Quick Evaluation Wizzard")
		_DICT("it").Add("QuickEvaluation", "Valutazione veloce")
		_DICT("en").Add("QuickEvaluation?", "Run 'Quick Evaluation Wizzard'?")
		_DICT("it").Add("QuickEvaluation?", "Eseguire la 'Valutazione veloce'?")

		_DICT("en").Add("ERROR-LOCKING-FILE", "Error locking file!")
		_DICT("it").Add("ERROR-LOCKING-FILE", "Errore nella protezione del file!")
		_DICT("en").Add("ERROR-CREATING-NEW-FILE", "Error creating new file!")
		_DICT("it").Add("ERROR-CREATING-NEW-FILE", "Errore nella creazione del nuovo file!")
		_DICT("en").Add("ERROR-LOADING-FILE", "Error loading file!")
		_DICT("it").Add("ERROR-LOADING-FILE", "Errore nel caricamento del file file!")

		_DICT("en").Add("ERROR-SAVING-FILE", "Error saving file: '{0}'")
		_DICT("it").Add("ERROR-SAVING-FILE", "Errore durante il salvataggio del file: '{0}'")
		_DICT("en").Add("ERROR-AUTOSAVE-FILE", "Error auto-saving file: '{0}'")
		_DICT("it").Add("ERROR-AUTOSAVE-FILE", "Errore durante il salvataggio automatico del file: '{0}'")

		_DICT("en").Add("AskAboutSaving", "[{0}]" & vbNewLine & "This document has been modified!" & vbNewLine & "Save changes?")
		_DICT("it").Add("AskAboutSaving", "[{0}]" & vbNewLine & "Questo documento è stato modificato!" & vbNewLine & "Salvare le modifiche?")

		_DICT("en").Add("NoRowSelected", "No item selected!")
		_DICT("it").Add("NoRowSelected", "Nessuna voce selezionata!")

		_DICT("en").Add("HsTableUpdated", "List of Harmonized Standards: UPDATED!")
		_DICT("it").Add("HsTableUpdated", "Elenco delle Norme Armonizzate: AGGIORNATO!")

		_DICT("en").Add("StatusToolTip_Error", "Error!")
		_DICT("it").Add("StatusToolTip_Error", "Errore!")
		' StatusToolTip_1 to StatusToolTip_11 form a numbered series, so a status number can be
		' turned into a code by appending it. Each number from 1 to 11 exists in both languages.
		_DICT("en").Add("StatusToolTip_1", "Hazard: Not Present" & vbNewLine & "Evaluation: Not required" & vbNewLine & "COMPLETE")
		_DICT("it").Add("StatusToolTip_1", "Pericolo: Non Presente" & vbNewLine & "Valutazione: Non necessaria" & vbNewLine & "COMPLETA")
		_DICT("en").Add("StatusToolTip_2", "Hazard: Present" & vbNewLine & "Evaluation: To do")
		_DICT("it").Add("StatusToolTip_2", "Pericolo: Presente" & vbNewLine & "Valutazione: Da fare")
		_DICT("en").Add("StatusToolTip_3", "Hazard: Present" & vbNewLine & "Evaluation: Not consistent")
		_DICT("it").Add("StatusToolTip_3", "Pericolo: Presente" & vbNewLine & "Valutazione: Non coerente")
		_DICT("en").Add("StatusToolTip_4", "Hazard: Present" & vbNewLine & "Evaluation: To complete")
		_DICT("it").Add("StatusToolTip_4", "Pericolo: Presente" & vbNewLine & "Valutazione: Da completare")
		_DICT("en").Add("StatusToolTip_5", "Hazard: Present" & vbNewLine & "Evaluation: Consistent" & vbNewLine & "TO COMPLETE: Point out the 'Resudial risck'")
		_DICT("it").Add("StatusToolTip_5", "Pericolo: Presente" & vbNewLine & "Valutazione: Coerente" & vbNewLine & "DA COMPLETARE: Indicare il 'Rischio residuo'")
		' The Italian entry precedes the English one here; insertion order has no effect on
		' lookups.
		_DICT("it").Add("StatusToolTip_6", "Rischio: Elevato" & vbNewLine & "Valutazione: Non coerente")
		_DICT("en").Add("StatusToolTip_6", "Risk: High" & vbNewLine & "Evaluation: Not consistent")
		_DICT("en").Add("StatusToolTip_7", "Risk: High" & vbNewLine & "Evaluation: To complete")
		_DICT("it").Add("StatusToolTip_7", "Rischio: Elevato" & vbNewLine & "Valutazione: Da completare")
		_DICT("en").Add("StatusToolTip_8", "Risk: High" & vbNewLine & "Evaluation: Consistent" & vbNewLine & "COMPLETE")
		_DICT("it").Add("StatusToolTip_8", "Rischio: Elevato" & vbNewLine & "Valutazione: Coerente" & vbNewLine & "COMPLETA")
		_DICT("en").Add("StatusToolTip_9", "Risk: Low" & vbNewLine & "Evaluation: Not consistent")
		_DICT("it").Add("StatusToolTip_9", "Rischio: Basso" & vbNewLine & "Valutazione: Non coerente")
		_DICT("en").Add("StatusToolTip_10", "Risk: Low" & vbNewLine & "Evaluation: To complete")
		_DICT("it").Add("StatusToolTip_10", "Rischio: Basso" & vbNewLine & "Valutazione: Da completare")
		_DICT("en").Add("StatusToolTip_11", "Risk: Low" & vbNewLine & "Evaluation: Consistent" & vbNewLine & "COMPLETE")
		_DICT("it").Add("StatusToolTip_11", "Rischio: Basso" & vbNewLine & "Valutazione: Coerente" & vbNewLine & "COMPLETA")

		' A doubled quote inside a VB string literal produces one quote character, so the category
		' name in {0} appears between quotes; {1} takes the count.
		_DICT("en").Add("HZ0", "Category ""{0}"" is out of date." & vbNewLine & "(Contains {1} hazardous situations)" & vbNewLine & "Would you remove it?")
		_DICT("it").Add("HZ0", "Categoria ""{0}"" è oblsoleta." & vbNewLine & "(Contiente {1} situazioni pericolose)" & vbNewLine & "Vuoi eliminarla?")

		_DICT("en").Add("MergeReqOK", "OK: It's possible to proced with files merge.")
		_DICT("it").Add("MergeReqOK", "OK: Si può procedere con l'unione dei due file.")
		_DICT("en").Add("MergeReqNO1", "WARNING: No items to import!")
		_DICT("it").Add("MergeReqNO1", "ATTENZIONE: Nessun elemento da importare!")
		_DICT("en").Add("MergeReqNO2", "ERROR: Impossible to merge the files!")
		_DICT("it").Add("MergeReqNO2", "ERRORE: Impossibile unire i file!")

		_DICT("en").Add("ItemsInList", "{0} elements in list")
		_DICT("it").Add("ItemsInList", "{0} elementi in elenco")

		' The directive number is fixed text in both languages, not a placeholder.
		_DICT("en").Add("Harmonised_Standard?", "Are the requirements included in a Harmonised Standard (Dir. 2006/42/CE)?")
		_DICT("it").Add("Harmonised_Standard?", "I requisiti sono inclusi in una Norma Armonizzata (Dir 2006/42/CE)?")

		_DICT("en").Add("Auth_Free", "Free")
		_DICT("it").Add("Auth_Free", "Libera")
		_DICT("en").Add("Auth_Private", "Private - 1 key")
		_DICT("it").Add("Auth_Private", "Privata - 1 chiave")
		' Unlike its neighbours, this text takes a {0} placeholder for the number of keys.
		_DICT("en").Add("Auth_Shared", "Shared - {0} keys")
		_DICT("it").Add("Auth_Shared", "Condivisa - {0} chiavi")
		_DICT("en").Add("Auth_Management", "Authorizations management")
		_DICT("it").Add("Auth_Management", "Gestione autorizzazione")
		_DICT("en").Add("Auth_InsertKey", "Insert new key")
		_DICT("it").Add("Auth_InsertKey", "Inserire nuova chiave")
		_DICT("en").Add("Auth_MsgKeyFormatError", "Key format non valid")
		_DICT("it").Add("Auth_MsgKeyFormatError", "Formato chiave non valido")
		_DICT("en").Add("Auth_MsgKeyYetPresent", "Key yet present")
		_DICT("it").Add("Auth_MsgKeyYetPresent", "Chiave già presente")
		' The leading space is part of the text, so it can be appended directly after another
		' string.
		_DICT("en").Add("Auth_MsgKeyInUse", " <- In use")
		_DICT("it").Add("Auth_MsgKeyInUse", " <- In uso")
		_DICT("en").Add("Auth_KeysList", "Authorized keys")
		_DICT("it").Add("Auth_KeysList", "Chiavi abilitate")

		_DICT("en").Add("QuestionRemoveEHSR", "Annex I chapter {0} - {1}" & vbNewLine & "is going to be removed." & vbNewLine & "Continue?")
		_DICT("it").Add("QuestionRemoveEHSR", "Il capitolo {0} dell'allegato I: {1}" & vbNewLine & "sta per essere rimosso." & vbNewLine & "Proseguire?")

		_DICT("en").Add("RES_Status_Complied", "Complied")
		_DICT("it").Add("RES_Status_Complied", "Ottemperato")
		_DICT("en").Add("RES_Status_WithComments", "With comments")
		_DICT("it").Add("RES_Status_WithComments", "Commentato")
		_DICT("en").Add("RES_Status_ToComplete", "To complete")
		_DICT("it").Add("RES_Status_ToComplete", "Da completare")
		_DICT("en").Add("RES_Status_NotComplied", "Not complied")
		_DICT("it").Add("RES_Status_NotComplied", "Non ottemperato")
		_DICT("en").Add("RES_Status_NotPertinent", "Not pertinent")
		_DICT("it").Add("RES_Status_NotPertinent", "Non pertinente")
		_DICT("en").Add("RES_Status_Definition", "Definition")
		_DICT("it").Add("RES_Status_Definition", "Definizione")
		' The code contains a hyphen and maps to a bare hyphen in both languages; lookups need the
		' code exactly as written.
		_DICT("en").Add("RES_Status_-", "-")
		_DICT("it").Add("RES_Status_-", "-")

		_DICT("en").Add("HS_CheckOK", "Ok. All the referenced norms are vaild.")
		_DICT("it").Add("HS_CheckOK", "Ok. Tutte le norme armonizzate citate sono valide.")
		_DICT("en").Add("HS_CheckError", "Some referenced standards doesn't provide presumption of conformity.")
		_DICT("it").Add("HS_CheckError", "Alcune delle norme citate non forniscono presunzione di conformità.")

		_DICT("en").Add("ALIGN_SX", "Left")
		_DICT("it").Add("ALIGN_SX", "Sinistra")
		_DICT("en").Add("ALIGN_CENTER", "Center")
		_DICT("it").Add("ALIGN_CENTER", "Centro")
		_DICT("en").Add("ALIGN_DX", "Right")
		_DICT("it").Add("ALIGN_DX", "Destra")

		' The trailing space lets the tag be followed directly by another text.
		_DICT("en").Add("DES", "(Des.M.) ")
		_DICT("it").Add("DES", "(Sol.) ")
		_DICT("en").Add("CPM", "(C.P.M.) ")
		_DICT("it").Add("CPM", "(M.P.C.) ")

		_DICT("en").Add("OthernNormsAndComments", "Other norms and comments: ")
		_DICT("it").Add("OthernNormsAndComments", "Altre norme e commenti: ")
		_DICT("en").Add("HarmonizedStandards", "Harmonized standards: ")
		_DICT("it").Add("HarmonizedStandards", "Norme armonizzate: ")

		_DICT("en").Add("HZ_Ref", "Hazard n. ")
		_DICT("it").Add("HZ_Ref", "Pericolo n. ")
		_DICT("en").Add("HZ_Type", "Hazard type: ")
		_DICT("it").Add("HZ_Type", "Tipo: ")
		_DICT("en").Add("HZ_Origin", "Hazard Origin: ")
		_DICT("it").Add("HZ_Origin", "Possibile origine: ")
		_DICT("en").Add("HZ_Connection", "Ref. hazard: ")
		_DICT("it").Add("HZ_Connection", "Rif. pericolo: ")
		_DICT("en").Add("HZ_Connections", "Ref. hazards: ")
		_DICT("it").Add("HZ_Connections", "Rif. pericoli: ")

		_DICT("en").Add("RES_Status_All", "All")
		_DICT("it").Add("RES_Status_All", "Tutti")

		_DICT("en").Add("ConsequencesNone", "Potential consequences: None.")
		_DICT("it").Add("ConsequencesNone", "Possibili conseguenze: Nessuna.")
		_DICT("en").Add("Consequences", "Potential consequences: ")
		_DICT("it").Add("Consequences", "Possibili conseguenze: ")

		_DICT("en").Add("PpeNone", "None")
		_DICT("it").Add("PpeNone", "Nessuno")
		_DICT("en").Add("SpNone", "None")
		_DICT("it").Add("SpNone", "Nessuna")

		_DICT("en").Add("Norms", "Norms:")
		_DICT("it").Add("Norms", "Norme:")
		_DICT("en").Add("Draft", "[DRAFT] ")
		_DICT("it").Add("Draft", "[BOZZA] ")

		_DICT("en").Add("A3SOL", "Design measure:")
		_DICT("it").Add("A3SOL", "Soluzione progettuale:")
		_DICT("en").Add("A3CPM", "Complementary protective measure:")
		_DICT("it").Add("A3CPM", "Misura di protezione complementare:")
		_DICT("en").Add("A3HZ", "Hazard/s identification:")
		_DICT("it").Add("A3HZ", "Identificazione del/i pericolo/i:")

		_DICT("en").Add("A4HZ", "Hazard/s identification:")
		_DICT("it").Add("A4HZ", "Identificazione del/i pericolo/i:")
		_DICT("en").Add("A4RR", "Residual risk:")
		_DICT("it").Add("A4RR", "Rischio residuo:")

		_DICT("en").Add("DDC_TCF_Location", "[Specify the T.C.F. location]")
		_DICT("it").Add("DDC_TCF_Location", "[Indicare l'ubiazione del F.T.C.]")
		_DICT("en").Add("DDC_LocationAndDate", "[Location and date]")
		_DICT("it").Add("DDC_LocationAndDate", "[Luogo e data]")
		_DICT("en").Add("DDC_SignatureDetails", "[Specify the authorized representative details]")
		_DICT("it").Add("DDC_SignatureDetails", "[Indicare i riferimenti del legale rappresentante]")

		_DICT("en").Add("RecordInsert", "Insert")
		_DICT("it").Add("RecordInsert", "Inserisci")
		_DICT("en").Add("RecordEdit", "Edit")
		_DICT("it").Add("RecordEdit", "Modifica")
		_DICT("en").Add("RecordView", "View")
		_DICT("it").Add("RecordView", "Visualizza")
		_DICT("en").Add("RecordRemove", "Remove")
		_DICT("it").Add("RecordRemove", "Elimina")

		' Three placeholders take three counts in order, {0} to {2}, in both languages.
		_DICT("en").Add("MergeSomeAdded", "Operation completed succesfully!" & vbNewLine & " {0} ""Hasards"" imported" & vbNewLine & " {1} ""Design measures"" imported" & vbNewLine & " {2} ""Complementary protective measures"" imported")
		_DICT("it").Add("MergeSomeAdded", "Operazione completata correttamente!" & vbNewLine & " {0} ""Pericoli"" importati" & vbNewLine & " {1} ""Soluzioni progettuali"" importate" & vbNewLine & " {2} ""Misure complementari"" importate")

		_DICT("en").Add("Vm3OptionsUpdateNotNecessary", "Options are identical. Update not required!")
		_DICT("it").Add("Vm3OptionsUpdateNotNecessary", "Le opsioni sono identiche. Aggiornamento non necessario!")
		_DICT("en").Add("Vm3OptionsUpdateCompleted", "Update completed!")
		_DICT("it").Add("Vm3OptionsUpdateCompleted", "Aggiornamento completato!")

		' Three codes split the message by count: zero, exactly one, and more than one. Only the
		' zero text is complete on its own. The other two have no placeholder, so any number shown
		' with them must be joined outside this table.
		_DICT("en").Add("0_NormsIncluded", "No norms included")
		_DICT("it").Add("0_NormsIncluded", "Nessuna norma inclusa")
		_DICT("en").Add("1_NormsIncluded", "norm included")
		_DICT("it").Add("1_NormsIncluded", "norma inclusa")
		_DICT("en").Add("+_NormsIncluded", "norms included")
		_DICT("it").Add("+_NormsIncluded", "norme inclusa")

		_DICT("en").Add("BetaWarning", "This functionality is not completely tested." & vbNewLine & "Create a backup copy before procede.")
		_DICT("it").Add("BetaWarning", "Questa funzionalità non è stata testata completamente." & vbNewLine & "Fare una copia di backup prima di continuare.")

		_DICT("en").Add("FieldEmpty", "The field '{0}' can't be empty.")
		_DICT("it").Add("FieldEmpty", "Il campo '{0}' non può essere vuoto.")

		_DICT("en").Add("ConfirmRemove", "Do you confirm data removal?")
		_DICT("it").Add("ConfirmRemove", "Sei sicuro di voler eliminare i dati?")
		' The two placeholders in square brackets take two counts, and the Italian text keeps them
		' in the same order.
		_DICT("en").Add("ConfirmDzEpLpRemove", "This record is connnnnected to [{0}] Hazards and to [{1}] Tasks!" & vbNewLine & "Do you confirm the record removal?")
		_DICT("it").Add("ConfirmDzEpLpRemove", "Questo record è collegato a [{0}] Pericoli ed a [{1}] Mansioni!" & vbNewLine & "Sei sicuro di voler eilimnare il record?")
		_DICT("en").Add("ConfirmTkRemove", "This record is connnnnected to [{0}] Hazards!" & vbNewLine & "Do you confirm the record removal?")
		_DICT("it").Add("ConfirmTkRemove", "Questo record è collegato a [{0}] Pericoli!" & vbNewLine & "Sei sicuro di voler eilimnare il record?")
		_DICT("en").Add("ConfirmRrsCpmRemove", "This record is connnnnected to [{0}] Hazards and to [{1}] E.H.S.R.!" & vbNewLine & "Do you confirm the record removal?")
		_DICT("it").Add("ConfirmRrsCpmRemove", "Questo record è collegato a [{0}] Pericoli ed a [{1}] R.E.S.!" & vbNewLine & "Sei sicuro di voler eilimnare il record?")
		_DICT("en").Add("RecordRemoved!", "Record correctly deleted.")
		_DICT("it").Add("RecordRemoved!", "Record eliminato correttamente.")

		_DICT("en").Add("OldDocumentFormat", "Old document format. Impossible change options for this document version!")
		_DICT("it").Add("OldDocumentFormat", "Formato documento non valido. Impossibile modificare le opzioni per questa versione del documento!")

		_DICT("en").Add("DisabledFunction", "Disabled function!")
		_DICT("it").Add("DisabledFunction", "Funzione disabilitata!")
		_DICT("en").Add("MergeWarning", "Operation aborted!" & vbNewLine & "Inconsistent documents.")
		_DICT("it").Add("MergeWarning", "Operazione annullata!" & vbNewLine & "Documenti non compatibili.")
		_DICT("en").Add("NormInUse", "This norm is already used")
		_DICT("it").Add("NormInUse", "Questa norma è già in uso")
		_DICT("en").Add("RssCheckUsed", "This check method is used")
		_DICT("it").Add("RssCheckUsed", "Questo tipo dicontrollo è utilizzato")
		_DICT("en").Add("CpmCheckUsed", "This check method is used")
		_DICT("it").Add("CpmCheckUsed", "Questo tipo dicontrollo è utilizzato")

		_DICT("en").Add("InvalidFileFormat", "Invalid file format")
		_DICT("it").Add("InvalidFileFormat", "Formato file non valido")

		' Each of these texts starts with a fixed prefix code that is identical in both languages.
		_DICT("en").Add("ErrorNewInsert", "E01 - Switching to 'Insert' mode!")
		_DICT("it").Add("ErrorNewInsert", "E01 - Passaggio a modalità 'Inserimento'!")
		_DICT("en").Add("ErrorUnremovableData", "E02 - Impossible to remove data!")
		_DICT("it").Add("ErrorUnremovableData", "E02 - Non è possibile eliminare i dati!")
		_DICT("en").Add("ErrorInvalidOption", "E03 - Invalid option!")
		_DICT("it").Add("ErrorInvalidOption", "E03 - Opzione non valida!")
		_DICT("en").Add("ErrorDuplicatedData", "E04 - Datas missing or specified datas yet present!")
		_DICT("it").Add("ErrorDuplicatedData", "E04 - Dati mancanti o dati immessi già presenti!")
		_DICT("en").Add("ErrorChangingVm3Options", "E05 - Impossible change options for this document version!")
		_DICT("it").Add("ErrorChangingVm3Options", "E05 - Impossibile modificare le opzioni per questa versione del documento!")

		_DICT("en").Add("ErrorBugSendEmail", "EBN - Error sending email!")
		_DICT("it").Add("ErrorBugSendEmail", "EBN - Errore nell'invio dell'email!")
		_DICT("en").Add("ErrorBugSaveFile", "EBN - Error saving file!")
		_DICT("it").Add("ErrorBugSaveFile", "EBN - Errore nel salvataggio del file!")

		_DICT("en").Add("AskOverWriteExistingFile", "The filename file already exists. Do you want to overwrite it?")
		_DICT("it").Add("AskOverWriteExistingFile", "Il file esiste già. Volete sovrascriverlo?")
		_DICT("en").Add("AskSaveBeforeContinue", "Save document before procede? (Recommended)")
		_DICT("it").Add("AskSaveBeforeContinue", "Salvare il documento prima di procedere? (Consigliato)")
		_DICT("en").Add("RemoveHsNorm?", "Are you sure you want to delete selected norm?")
		_DICT("it").Add("RemoveHsNorm?", "Siete sicuri di voler rimuovere la norma selezionata?")
		_DICT("en").Add("RemoveHsNormSr?", "Are you sure you want to delete selected requirement?")
		_DICT("it").Add("RemoveHsNormSr?", "Siete sicuri di voler rimuovere il requisito selezionato?")
		_DICT("en").Add("BugNotification", "Bug notification: ")
		_DICT("it").Add("BugNotification", "Segnalazione errore: ")

	End Sub
#End Region

	''' <summary>
	''' Returns a caption for the current UI culture without going through _DICT. Select Case
	''' compares text under Option Compare Text, so "it" and "IT" both give the Italian caption.
	''' Every other language, English included, gets the English one.
	''' </summary>
	Public Shared Function INFO() As String
		Select Case Infralution.Localization.CultureManager.ApplicationUICulture.TwoLetterISOLanguageName
			Case "it"
				Return "NOTIFICA"
			Case Else
				Return "INFO"
		End Select
	End Function
	''' <summary>
	''' Square brackets allow the reserved word ERROR as a function name; the culture switch works
	''' as in INFO.
	''' </summary>
	Public Shared Function [ERROR]() As String
		Select Case Infralution.Localization.CultureManager.ApplicationUICulture.TwoLetterISOLanguageName
			Case "it"
				Return "ERRORE"
			Case Else
				Return "ERROR"
		End Select
	End Function
	''' <summary>
	''' Returns the Italian text for "it" and the English text for any other culture.
	''' </summary>
	Public Shared Function QUESTION() As String
		Select Case Infralution.Localization.CultureManager.ApplicationUICulture.TwoLetterISOLanguageName
			Case "it"
				Return "DOMANDA"
			Case Else
				Return "QUESTION"
		End Select
	End Function
	''' <summary>
	''' Uses the same culture switch: Italian for "it", English otherwise.
	''' </summary>
	Public Shared Function WARNING() As String
		Select Case Infralution.Localization.CultureManager.ApplicationUICulture.TwoLetterISOLanguageName
			Case "it"
				Return "ATTENZIONE"
			Case Else
				Return "WARNING"
		End Select
	End Function
	''' <summary>
	''' This caption is not stored in _DICT, so GetString and GetLocString cannot reach it.
	''' </summary>
	Public Shared Function WARNING_BETA() As String
		Select Case Infralution.Localization.CultureManager.ApplicationUICulture.TwoLetterISOLanguageName
			Case "it"
				Return "VERSIONE BETA"
			Case Else
				Return "BETA VERSION"
		End Select
	End Function

End Class
