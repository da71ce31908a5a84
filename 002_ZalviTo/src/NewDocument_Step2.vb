''' <summary>
''' Moves four document choices (headers, chapters, evaluation lists, checks list) between a
''' Vm3_DocOptions object and four groups of custom/standard/empty radio buttons. SetOptions first
''' enables each custom button only when a matching language-specific custom XML file exists, then
''' checks the button that matches the stored option. GetOptions reads the checked buttons back into
''' the same four fields. Because SetOptions can swap custom for standard when a file is missing, a
''' round trip through both methods may change the options.
''' </summary>
Public Class NewDocument_Step2
   Implements IWizzardStep

   ''' <summary>
   ''' Each group is tested custom first, then standard, and anything else becomes empty, so a group
   ''' with no checked button yields empty.
   ''' </summary>
   Public Sub GetOptions(options As Vm3_DocOptions) Implements IWizzardStep.GetOptions

      If rbtDatiDocCustom.Checked Then
         options.DocHeaders = Vm3_DocOptions.DocListType.custom
      ElseIf rbtDatiDocStandard.Checked Then
         options.DocHeaders = Vm3_DocOptions.DocListType.standard
      Else
         options.DocHeaders = Vm3_DocOptions.DocListType.empty
      End If

      If rbtDocChaptersCustom.Checked Then
         options.DocChapters = Vm3_DocOptions.DocListType.custom
      ElseIf rbtDocChaptersStandard.Checked Then
         options.DocChapters = Vm3_DocOptions.DocListType.standard
      Else
         options.DocChapters = Vm3_DocOptions.DocListType.empty
      End If

      If rbtEvalListsCustom.Checked Then
         options.DocLists = Vm3_DocOptions.DocListType.custom
      ElseIf rbtEvalListsStandard.Checked Then
         options.DocLists = Vm3_DocOptions.DocListType.standard
      Else
         options.DocLists = Vm3_DocOptions.DocListType.empty
      End If

      If rbtChecksListCustom.Checked Then
         options.ChecksList = Vm3_DocOptions.DocListType.custom
      ElseIf rbtChecksListStandard.Checked Then
         options.ChecksList = Vm3_DocOptions.DocListType.standard
      Else
         options.ChecksList = Vm3_DocOptions.DocListType.empty
      End If

   End Sub

   Public Sub SetOptions(options As Vm3_DocOptions) Implements IWizzardStep.SetOptions


      ' The path is AppConfig followed directly by the relative part with no separator added; for
      ' Language "en" the relative part is doc\headers_custom_en.xml.
      Dim lay As String = AppFolders.AppConfig & String.Format("doc\headers_custom_{0}.xml", options.Language)
      ' Only the custom buttons depend on files; the standard and empty buttons stay as they are.
      rbtDatiDocCustom.Enabled = IO.File.Exists(lay)

      lay = AppFolders.AppConfig & String.Format("doc\chapters_custom_{0}.xml", options.Language)
      rbtDocChaptersCustom.Enabled = IO.File.Exists(lay)

      lay = AppFolders.AppConfig & String.Format("doc\lists_custom_{0}.xml", options.Language)
      rbtEvalListsCustom.Enabled = IO.File.Exists(lay)

      lay = AppFolders.AppConfig & String.Format("doc\checks_custom_{0}.xml", options.Language)
      rbtChecksListCustom.Enabled = IO.File.Exists(lay)

      ' This must come after the Enabled assignments above, because the custom case reads them.
      ' Example: DocHeaders is custom but the headers file is missing, so Enabled is False, Custom
      ' is unchecked and Standard is checked instead.
      Select Case options.DocHeaders
         Case Vm3_DocOptions.DocListType.custom
            rbtDatiDocCustom.Checked = rbtDatiDocCustom.Enabled
            rbtDatiDocStandard.Checked = Not rbtDatiDocCustom.Enabled
            rbtDatiDocEmpty.Checked = False
         Case Vm3_DocOptions.DocListType.standard
            rbtDatiDocCustom.Checked = False
            rbtDatiDocStandard.Checked = True
            rbtDatiDocEmpty.Checked = False
         ' Else catches empty and any value outside custom and standard, so the empty button is
         ' checked.
         Case Else
            rbtDatiDocCustom.Checked = False
            rbtDatiDocStandard.Checked = False
            rbtDatiDocEmpty.Checked = True
      End Select

      ' The same custom fallback to standard applies here, based on whether the chapters file
      ' exists.
      Select Case options.DocChapters
         Case Vm3_DocOptions.DocListType.custom
            rbtDocChaptersCustom.Checked = rbtDocChaptersCustom.Enabled
            rbtDocChaptersStandard.Checked = Not rbtDocChaptersCustom.Enabled
            rbtDocChaptersEmpty.Checked = False
         Case Vm3_DocOptions.DocListType.standard
            rbtDocChaptersCustom.Checked = False
            rbtDocChaptersStandard.Checked = True
            rbtDocChaptersEmpty.Checked = False
         Case Else
            rbtDocChaptersCustom.Checked = False
            rbtDocChaptersStandard.Checked = False
            rbtDocChaptersEmpty.Checked = True
      End Select

      ' The evaluation lists follow the same rule, so a missing lists file turns custom into
      ' standard.
      Select Case options.DocLists
         Case Vm3_DocOptions.DocListType.custom
            rbtEvalListsCustom.Checked = rbtEvalListsCustom.Enabled
            rbtEvalListsStandard.Checked = Not rbtEvalListsCustom.Enabled
            rbtEvalListsEmpty.Checked = False
         Case Vm3_DocOptions.DocListType.standard
            rbtEvalListsCustom.Checked = False
            rbtEvalListsStandard.Checked = True
            rbtEvalListsEmpty.Checked = False
         Case Else
            rbtEvalListsCustom.Checked = False
            rbtEvalListsStandard.Checked = False
            rbtEvalListsEmpty.Checked = True
      End Select

      ' The checks list follows the same rule, based on whether the checks file exists.
      Select Case options.ChecksList
         Case Vm3_DocOptions.DocListType.custom
            rbtChecksListCustom.Checked = rbtChecksListCustom.Enabled
            rbtChecksListStandard.Checked = Not rbtChecksListCustom.Enabled
            rbtChecksListEmpty.Checked = False
         Case Vm3_DocOptions.DocListType.standard
            rbtChecksListCustom.Checked = False
            rbtChecksListStandard.Checked = True
            rbtChecksListEmpty.Checked = False
         Case Else
            rbtChecksListCustom.Checked = False
            rbtChecksListStandard.Checked = False
            rbtChecksListEmpty.Checked = True
      End Select

   End Sub

End Class
