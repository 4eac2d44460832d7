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
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property EditorInitialLoad() As String
            Get
                Return CType(Me("EditorInitialLoad"),String)
            End Get
            Set
                Me("EditorInitialLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property EditorInitialSave() As String
            Get
                Return CType(Me("EditorInitialSave"),String)
            End Get
            Set
                Me("EditorInitialSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property TraderAInitialLoad() As String
            Get
                Return CType(Me("TraderAInitialLoad"),String)
            End Get
            Set
                Me("TraderAInitialLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property TraderAInitialSave() As String
            Get
                Return CType(Me("TraderAInitialSave"),String)
            End Get
            Set
                Me("TraderAInitialSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property TraderBInitialLoad() As String
            Get
                Return CType(Me("TraderBInitialLoad"),String)
            End Get
            Set
                Me("TraderBInitialLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property TraderBInitialSave() As String
            Get
                Return CType(Me("TraderBInitialSave"),String)
            End Get
            Set
                Me("TraderBInitialSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialV() As String
            Get
                Return CType(Me("InitialV"),String)
            End Get
            Set
                Me("InitialV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialH() As String
            Get
                Return CType(Me("InitialH"),String)
            End Get
            Set
                Me("InitialH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property InitialFormat() As Integer
            Get
                Return CType(Me("InitialFormat"),Integer)
            End Get
            Set
                Me("InitialFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property InitialClock() As Integer
            Get
                Return CType(Me("InitialClock"),Integer)
            End Get
            Set
                Me("InitialClock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property InitialShotClock() As Integer
            Get
                Return CType(Me("InitialShotClock"),Integer)
            End Get
            Set
                Me("InitialShotClock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property InitialFoulOut() As Integer
            Get
                Return CType(Me("InitialFoulOut"),Integer)
            End Get
            Set
                Me("InitialFoulOut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property InitialTechFoul() As Integer
            Get
                Return CType(Me("InitialTechFoul"),Integer)
            End Get
            Set
                Me("InitialTechFoul") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property InitialTimeouts() As Integer
            Get
                Return CType(Me("InitialTimeouts"),Integer)
            End Get
            Set
                Me("InitialTimeouts") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property InitialInjuries() As Boolean
            Get
                Return CType(Me("InitialInjuries"),Boolean)
            End Get
            Set
                Me("InitialInjuries") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property InitialAutosim() As Boolean
            Get
                Return CType(Me("InitialAutosim"),Boolean)
            End Get
            Set
                Me("InitialAutosim") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property InitialNeutral() As Boolean
            Get
                Return CType(Me("InitialNeutral"),Boolean)
            End Get
            Set
                Me("InitialNeutral") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property InitialPlayoff() As Boolean
            Get
                Return CType(Me("InitialPlayoff"),Boolean)
            End Get
            Set
                Me("InitialPlayoff") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Arena Name")>  _
        Public Property InitialNeuName() As String
            Get
                Return CType(Me("InitialNeuName"),String)
            End Get
            Set
                Me("InitialNeuName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Arena Capacity")>  _
        Public Property InitialNewCap() As String
            Get
                Return CType(Me("InitialNewCap"),String)
            End Get
            Set
                Me("InitialNewCap") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SOUND ON")>  _
        Public Property InititalSound() As String
            Get
                Return CType(Me("InititalSound"),String)
            End Get
            Set
                Me("InititalSound") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HUMAN COACH")>  _
        Public Property InitialVCoach() As String
            Get
                Return CType(Me("InitialVCoach"),String)
            End Get
            Set
                Me("InitialVCoach") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HUMAN COACH")>  _
        Public Property InitialHCoach() As String
            Get
                Return CType(Me("InitialHCoach"),String)
            End Get
            Set
                Me("InitialHCoach") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property InitialAutoDelay() As String
            Get
                Return CType(Me("InitialAutoDelay"),String)
            End Get
            Set
                Me("InitialAutoDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialSaveStats() As String
            Get
                Return CType(Me("InitialSaveStats"),String)
            End Get
            Set
                Me("InitialSaveStats") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialSaveCSV() As String
            Get
                Return CType(Me("InitialSaveCSV"),String)
            End Get
            Set
                Me("InitialSaveCSV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialDevLoad() As String
            Get
                Return CType(Me("InitialDevLoad"),String)
            End Get
            Set
                Me("InitialDevLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString()")>  _
        Public Property InitialDevSave() As String
            Get
                Return CType(Me("InitialDevSave"),String)
            End Get
            Set
                Me("InitialDevSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("35")>  _
        Public Property InitialSlider() As Integer
            Get
                Return CType(Me("InitialSlider"),Integer)
            End Get
            Set
                Me("InitialSlider") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3500")>  _
        Public Property InitialSpeeed() As Integer
            Get
                Return CType(Me("InitialSpeeed"),Integer)
            End Get
            Set
                Me("InitialSpeeed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Foul() As Boolean
            Get
                Return CType(Me("Initial_Check_Foul"),Boolean)
            End Get
            Set
                Me("Initial_Check_Foul") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Time() As Boolean
            Get
                Return CType(Me("Initial_Check_Time"),Boolean)
            End Get
            Set
                Me("Initial_Check_Time") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Aqua() As Boolean
            Get
                Return CType(Me("Initial_Check_Aqua"),Boolean)
            End Get
            Set
                Me("Initial_Check_Aqua") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Gold() As Boolean
            Get
                Return CType(Me("Initial_Check_Gold"),Boolean)
            End Get
            Set
                Me("Initial_Check_Gold") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Sub() As Boolean
            Get
                Return CType(Me("Initial_Check_Sub"),Boolean)
            End Get
            Set
                Me("Initial_Check_Sub") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Quarter() As Boolean
            Get
                Return CType(Me("Initial_Check_Quarter"),Boolean)
            End Get
            Set
                Me("Initial_Check_Quarter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Initial_Check_Dead() As Boolean
            Get
                Return CType(Me("Initial_Check_Dead"),Boolean)
            End Get
            Set
                Me("Initial_Check_Dead") = value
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
        Friend ReadOnly Property Settings() As Global.BrivoRix.My.MySettings
            Get
                Return Global.BrivoRix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
