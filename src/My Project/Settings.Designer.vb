Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the instance so that reads and writes of settings from several
        ''' threads are serialized. The CType is needed because Synchronized is declared to return
        ''' SettingsBase.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        ''' <summary>
        ''' This is False until the first successful read of Default registers the shutdown handler.
        ''' </summary>
        Private Shared addedHandler As Boolean

        ''' <summary>
        ''' The lock object guards only the registration of the shutdown handler. It does not guard
        ''' settings reads or writes.
        ''' </summary>
        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            ' The project-level "save on exit" switch decides whether the shutdown event persists
            ' anything. With it off, changes are lost unless code calls Save itself.
            If My.Application.SaveMySettingsOnExit Then
                ' Save writes through the same synchronized instance that Default hands out.
                My.Settings.Save()
            End If
        End Sub

        ''' <summary>
        ''' Default always returns the same synchronized instance created when the class was first
        ''' initialized. Repeated reads never create a new settings object.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                ' The outer check lets every later access skip the lock once registration has
                ' happened.
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        ' This second check inside the lock stops two threads that both passed the
                        ' outer check from adding the handler twice. A duplicate handler would
                        ' call Save twice on shutdown.
                        If Not addedHandler Then
                            ' The handler is attached on the first read of Default, not at
                            ' startup. If settings are never touched during a run,
                            ' AutoSaveSettings is never registered and nothing is saved at
                            ' shutdown.
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            ' The flag is set only after AddHandler returns. If AddHandler throws,
                            ' a later access tries to register again.
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

    End Class

    ''' <summary>
    ''' HideModuleName lets code write My.Settings instead of naming MySettingsProperty.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As MySettings
            Get
                ' My.Settings goes through Default rather than defaultInstance. That way any
                ' access through My.Settings also performs the one-time shutdown registration.
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
