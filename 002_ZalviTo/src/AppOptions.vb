Option Compare Text

Public Module AppOptions

#Region "CONFIGS Realtive to USER"

    Public Property AutoSaveInterval As Integer
        Get
            Dim res As Integer
            ' A missing row gives "", which fails TryParse, so absent reads as -1 rather than 0; a
            ' stored "10" returns 10.
            If Not Integer.TryParse(UserConfig("AutoSaveInterval"), res) Then res = -1
            Return res
        End Get
        Set(value As Integer)
            UserConfig("AutoSaveInterval") = value.ToString
        End Set
    End Property
    Public Property AutoSaveEnabled As Boolean
        Get
            ' A missing row yields "", so the getter returns False until a value is stored.
            Return UserConfig("AutoSaveEnabled") = Boolean.TrueString
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("AutoSaveEnabled") = Boolean.TrueString
            Else
                UserConfig("AutoSaveEnabled") = Boolean.FalseString
            End If
        End Set
    End Property
    Public Property FolderDocumentsVm3 As String
        Get
            ' "%" is the default written by CreateUsrDefaultConfig and stands for the user's
            ' Documents folder, returned without the backslash added below.
            If String.IsNullOrEmpty(UserConfig("DocumentsFolder")) OrElse UserConfig("DocumentsFolder") = "%" Then
                Return Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            Else
                Dim Tmp = UserConfig("DocumentsFolder")
                ' For example, "D:\Docs" is returned as "D:\Docs\".
                If Not String.IsNullOrEmpty(Tmp) AndAlso Not Tmp.EndsWith("\") Then Tmp &= "\"
                Return Tmp
            End If
        End Get
        Set(value As String)
            UserConfig("DocumentsFolder") = value
        End Set
    End Property
    Public Property AutosaveFolder As String
        Get
            ' No default row is created for AutosaveFolder, so a fresh configuration always lands
            ' here.
            If String.IsNullOrEmpty(UserConfig("AutosaveFolder")) Then
                Return AppFolders.UserAutosave
            Else
                Dim Tmp = UserConfig("AutosaveFolder")
                If Not String.IsNullOrEmpty(Tmp) AndAlso Not Tmp.EndsWith("\") Then Tmp &= "\"
                Return Tmp
            End If
        End Get
        Set(value As String)
            UserConfig("AutosaveFolder") = value
        End Set
    End Property
    Public Property CircuitalSolutionClassificationId As Integer
        Get
            Dim res As Integer
            ' The defaults store "0", so -1 only appears when the row is missing or its text is
            ' not a number.
            If Not Integer.TryParse(UserConfig("CircuitalSolutionClassificationId"), res) Then res = -1
            Return res
        End Get
        Set(value As Integer)
            UserConfig("CircuitalSolutionClassificationId") = value.ToString
        End Set
    End Property
    Public Property HideEsrDescription As Boolean
        Get
            ' Any other text, including a missing row, reads as False.
            Return UserConfig("HideEsrDescription") = "Hide"
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("HideEsrDescription") = "Hide"
            Else
                UserConfig("HideEsrDescription") = "Show"
            End If
        End Set
    End Property
    Public Property HideHsDescription As Boolean
        Get
            Return UserConfig("HideHsDescription") = "Hide"
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("HideHsDescription") = "Hide"
            Else
                UserConfig("HideHsDescription") = "Show"
            End If
        End Set
    End Property
    Public Property HideRrmItemsInAnnex1 As Boolean
        Get
            ' This option and ReducedPrintForRR have no default rows, so they read False until
            ' first set.
            Return UserConfig("HideRrmItemsInAnnex1") = "Hide"
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("HideRrmItemsInAnnex1") = "Hide"
            Else
                UserConfig("HideRrmItemsInAnnex1") = "Show"
            End If
        End Set
    End Property
    Public Property ReducedPrintForRR As Boolean
        Get
            Return UserConfig("ReducedPrintForRR") = Boolean.TrueString
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("ReducedPrintForRR") = Boolean.TrueString
            Else
                UserConfig("ReducedPrintForRR") = Boolean.FalseString
            End If
        End Set
    End Property

#Region "OLD"

    ''' <summary>
    ''' Looks up the first row whose OPT_Name matches the filter. The getter returns "" when none
    ''' matches. The setter updates that row or appends a new one, so later reads find it. Changes
    ''' reach disk only through SaveConfigs.
    ''' </summary>
    Private Property UserConfig(name As String) As String
        Get
            Dim res As String = ""
            ' The name is placed inside single quotes in a DataTable.Select filter expression.
            Dim Rows = UsrParameters.Select("OPT_Name = '" & name & "'")
            If Rows.Length > 0 Then
                res = CType(Rows(0), ZalviTo.Lib.ApplicationConfig.ApplicationOptionsRow).OPT_Value
            End If
            Return res
        End Get
        Set(value As String)
            Dim Rows = UsrParameters.Select("OPT_Name = '" & name & "'")
            If Rows.Length > 0 Then
                CType(Rows(0), ZalviTo.Lib.ApplicationConfig.ApplicationOptionsRow).OPT_Value = value
            Else
                Dim r = UsrParameters.NewApplicationOptionsRow
                r.OPT_Name = name
                r.OPT_Value = value
                UsrParameters.AddApplicationOptionsRow(r)
            End If
        End Set
    End Property

    Private UsrConfigFileName As String
    ''' <summary>
    ''' The in-memory store shared by every property; filled in New and written out by SaveConfigs.
    ''' </summary>
    Private UsrParameters As New ZalviTo.Lib.ApplicationConfig.ApplicationOptionsDataTable

    Public Property SpellCheck As Boolean
        Get
            Return UserConfig("SpellCheck") = Boolean.TrueString
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("SpellCheck") = Boolean.TrueString
            Else
                UserConfig("SpellCheck") = Boolean.FalseString
            End If
        End Set
    End Property
    Public Property Thesaurus As Boolean
        Get
            Return UserConfig("Thesaurus") = Boolean.TrueString
        End Get
        Set(value As Boolean)
            If value Then
                UserConfig("Thesaurus") = Boolean.TrueString
            Else
                UserConfig("Thesaurus") = Boolean.FalseString
            End If
        End Set
    End Property

    ''' <summary>
    ''' Adds seven starting rows; any setting not listed here reads as missing until first set.
    ''' </summary>
    Private Sub CreateUsrDefaultConfig()
        Dim r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "AutoSaveEnabled"
        r.OPT_Value = Boolean.TrueString
        UsrParameters.AddApplicationOptionsRow(r)
        r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "AutoSaveInterval"
        r.OPT_Value = "10"
        UsrParameters.AddApplicationOptionsRow(r)
        r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "DocumentsFolder"
        r.OPT_Value = "%"
        UsrParameters.AddApplicationOptionsRow(r)
        r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "CircuitalSolutionClassificationId"
        r.OPT_Value = "0"
        UsrParameters.AddApplicationOptionsRow(r)
        r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "HideEsrDescription"
        r.OPT_Value = "Show"
        UsrParameters.AddApplicationOptionsRow(r)
        r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "SpellCheck"
        r.OPT_Value = Boolean.FalseString
        UsrParameters.AddApplicationOptionsRow(r)
        r = UsrParameters.NewApplicationOptionsRow
        r.OPT_Name = "Thesaurus"
        r.OPT_Value = Boolean.FalseString
        UsrParameters.AddApplicationOptionsRow(r)
    End Sub

    Sub SaveConfigs()
        ' Replaces the file with the full current table, including rows that setters appended.
        UsrParameters.WriteXml(UsrConfigFileName)
    End Sub


    ''' <summary>
    ''' The module constructor runs once, before any member of the module is first used.
    ''' AppFolders.UserConfig is joined directly to the file name, so it must end with a separator.
    ''' </summary>
    Sub New()
        UsrConfigFileName = AppFolders.UserConfig & "options.xml"
        Try
            ' A missing or unreadable file throws, and any exception sends control to the
            ' defaults.
            UsrParameters.ReadXml(UsrConfigFileName)
        Catch ex As Exception
            CreateUsrDefaultConfig()
            ' Writing at once lets the next start read the file. An exception here is not caught,
            ' so it surfaces as a TypeInitializationException on the first use of the module.
            UsrParameters.WriteXml(UsrConfigFileName)
        End Try

    End Sub

#End Region


#End Region


End Module
