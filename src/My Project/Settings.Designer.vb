'------------------------------------------------------------------------------
' Settings of the program (defaults in app.config and Settings.settings).
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        ' Saves the user's settings when the program shuts down (SaveMySettingsOnExit).
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If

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

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property UpdateRateSpread() As Boolean
            Get
                Return CType(Me("UpdateRateSpread"), Boolean)
            End Get
            Set(value As Boolean)
                Me("UpdateRateSpread") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/files/YieldTableFixed.csv")>
        Public ReadOnly Property FixedRatesUrl() As String
            Get
                Return CType(Me("FixedRatesUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/files/YieldTableAdjustable.csv")>
        Public ReadOnly Property AdjustableRatesUrl() As String
            Get
                Return CType(Me("AdjustableRatesUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/files/version.txt")>
        Public ReadOnly Property VersionURL() As String
            Get
                Return CType(Me("VersionURL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/HmdaSubmit.asmx")>
        Public ReadOnly Property HMDA_HmdaSubmitService_WeldeFenFileUpload() As String
            Get
                Return CType(Me("HMDA_HmdaSubmitService_WeldeFenFileUpload"), String)
            End Get
        End Property

        ''' <summary>Key (Base64, 32 bytes) of the AES cipher of the encrypted export files (frmEncryptInProc).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("MRjezjoUrwieAMeK+07mjRPD1wnqHvOJ67hvHuEwKM8=")>
        Public ReadOnly Property EncryptionKey() As String
            Get
                Return CType(Me("EncryptionKey"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.HMDA.My.MySettings
            Get
                Return Global.HMDA.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
