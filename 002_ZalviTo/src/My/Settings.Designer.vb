Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.3.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property MDI_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("MDI_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("MDI_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("820, 626")>  _
        Public Property MDI_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("MDI_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("MDI_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property MDI_WindowState() As Integer
            Get
                Return CType(Me("MDI_WindowState"),Integer)
            End Get
            Set
                Me("MDI_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("650, 450")>  _
        Public Property RRS_CPM_Editor_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("RRS_CPM_Editor_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("RRS_CPM_Editor_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("760, 480")>  _
        Public Property HZ_Editor_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("HZ_Editor_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("HZ_Editor_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("262")>  _
        Public Property DOC_RA_SplitContainer1_SplitDistance() As Integer
            Get
                Return CType(Me("DOC_RA_SplitContainer1_SplitDistance"),Integer)
            End Get
            Set
                Me("DOC_RA_SplitContainer1_SplitDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("262")>  _
        Public Property DOC_RA_SplitContainer2_SplitDistance() As Integer
            Get
                Return CType(Me("DOC_RA_SplitContainer2_SplitDistance"),Integer)
            End Get
            Set
                Me("DOC_RA_SplitContainer2_SplitDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("320")>  _
        Public Property DOC_RES_SplitContainer1_SplitDistance() As Integer
            Get
                Return CType(Me("DOC_RES_SplitContainer1_SplitDistance"),Integer)
            End Get
            Set
                Me("DOC_RES_SplitContainer1_SplitDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DOC_HS_Favorites() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("DOC_HS_Favorites"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("DOC_HS_Favorites") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HS_Selector_Favorites() As Boolean
            Get
                Return CType(Me("HS_Selector_Favorites"),Boolean)
            End Get
            Set
                Me("HS_Selector_Favorites") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("900, 600")>  _
        Public Property HsNormEditor_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("HsNormEditor_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("HsNormEditor_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("900, 600")>  _
        Public Property HsNormPartEditor_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("HsNormPartEditor_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("HsNormPartEditor_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecentlyUsedFiles() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("RecentlyUsedFiles"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("RecentlyUsedFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("it")>  _
        Public Property APP_Localization() As String
            Get
                Return CType(Me("APP_Localization"),String)
            End Get
            Set
                Me("APP_Localization") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ZalviTo.My.MySettings
            Get
                Return Global.ZalviTo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
