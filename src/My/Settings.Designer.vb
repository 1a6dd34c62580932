Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.3.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("HOME HOSTS")>  _
        Public Property SiteLocationLoad() As String
            Get
                Return CType(Me("SiteLocationLoad"),String)
            End Get
            Set
                Me("SiteLocationLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SiteLocationIndex() As Integer
            Get
                Return CType(Me("SiteLocationIndex"),Integer)
            End Get
            Set
                Me("SiteLocationIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GAME")>  _
        Public Property GameorSimLoad() As String
            Get
                Return CType(Me("GameorSimLoad"),String)
            End Get
            Set
                Me("GameorSimLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GameorSimIndex() As Integer
            Get
                Return CType(Me("GameorSimIndex"),Integer)
            End Get
            Set
                Me("GameorSimIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PeriodLengthLoad() As Integer
            Get
                Return CType(Me("PeriodLengthLoad"),Integer)
            End Get
            Set
                Me("PeriodLengthLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("REGULAR SEASON")>  _
        Public Property GameTypeLoad() As String
            Get
                Return CType(Me("GameTypeLoad"),String)
            End Get
            Set
                Me("GameTypeLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GameTypeIndex() As Integer
            Get
                Return CType(Me("GameTypeIndex"),Integer)
            End Get
            Set
                Me("GameTypeIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OTTypeLoad() As Integer
            Get
                Return CType(Me("OTTypeLoad"),Integer)
            End Get
            Set
                Me("OTTypeLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ON")>  _
        Public Property FightingLoad() As String
            Get
                Return CType(Me("FightingLoad"),String)
            End Get
            Set
                Me("FightingLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FightingLoadINT() As Integer
            Get
                Return CType(Me("FightingLoadINT"),Integer)
            End Get
            Set
                Me("FightingLoadINT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutorollCheck() As Boolean
            Get
                Return CType(Me("AutorollCheck"),Boolean)
            End Get
            Set
                Me("AutorollCheck") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property TrackBarLoad() As Integer
            Get
                Return CType(Me("TrackBarLoad"),Integer)
            End Get
            Set
                Me("TrackBarLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SOUND: ON")>  _
        Public Property SoundLabelLoad() As String
            Get
                Return CType(Me("SoundLabelLoad"),String)
            End Get
            Set
                Me("SoundLabelLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SoundLoad() As Boolean
            Get
                Return CType(Me("SoundLoad"),Boolean)
            End Get
            Set
                Me("SoundLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NeutralNameLoad() As String
            Get
                Return CType(Me("NeutralNameLoad"),String)
            End Get
            Set
                Me("NeutralNameLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NeutralCapLoad() As String
            Get
                Return CType(Me("NeutralCapLoad"),String)
            End Get
            Set
                Me("NeutralCapLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100%")>  _
        Public Property SpeedTickerLoad() As String
            Get
                Return CType(Me("SpeedTickerLoad"),String)
            End Get
            Set
                Me("SpeedTickerLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HUMAN")>  _
        Public Property HButtLoad() As String
            Get
                Return CType(Me("HButtLoad"),String)
            End Get
            Set
                Me("HButtLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property HButtIND() As Integer
            Get
                Return CType(Me("HButtIND"),Integer)
            End Get
            Set
                Me("HButtIND") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HUMAN")>  _
        Public Property VButtLoad() As String
            Get
                Return CType(Me("VButtLoad"),String)
            End Get
            Set
                Me("VButtLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property VButtIND() As Integer
            Get
                Return CType(Me("VButtIND"),Integer)
            End Get
            Set
                Me("VButtIND") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StopAutoLoad() As Boolean
            Get
                Return CType(Me("StopAutoLoad"),Boolean)
            End Get
            Set
                Me("StopAutoLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StopTabLoad() As Boolean
            Get
                Return CType(Me("StopTabLoad"),Boolean)
            End Get
            Set
                Me("StopTabLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialVisitor() As String
            Get
                Return DesktopIfDefault(CType(Me("InitialVisitor"),String))
            End Get
            Set
                Me("InitialVisitor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialHome() As String
            Get
                Return DesktopIfDefault(CType(Me("InitialHome"),String))
            End Get
            Set
                Me("InitialHome") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialSave() As String
            Get
                Return DesktopIfDefault(CType(Me("InitialSave"),String))
            End Get
            Set
                Me("InitialSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialCSV() As String
            Get
                Return DesktopIfDefault(CType(Me("InitialCSV"),String))
            End Get
            Set
                Me("InitialCSV") = value
            End Set
        End Property
        
        Private Shared Function DesktopIfDefault(ByVal value As String) As String
            If value = "Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()" Then
                Return Global.System.Environment.GetFolderPath(Global.System.Environment.SpecialFolder.Desktop)
            End If
            Return value
        End Function
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.BrasaDex.My.MySettings
            Get
                Return Global.BrasaDex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
