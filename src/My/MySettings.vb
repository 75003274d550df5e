Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Set the first time Default is read and never reset, so the Shutdown handler is attached
        ''' only once per process.
        ''' </summary>
        Private Shared addedHandler As Boolean

        ''' <summary>
        ''' The synchronized wrapper lets every thread share this one instance.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        ''' <summary>
        ''' Guards only the handler registration; reads and writes of setting values do not take
        ''' this lock.
        ''' </summary>
        Private Shared addedHandlerLockObject As New Object

        Public Sub New()
            MyBase.New
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            ' Nothing is saved unless the application enables save-on-exit.
            If My.Application.SaveMySettingsOnExit Then
                ' My.Settings resolves to Default, so this saves the same shared instance that
                ' callers read and write.
                My.Settings.Save
            End If
        End Sub

        ''' <summary>
        ''' Application-scoped, so it has no setter and Save does not write it; the default
        ''' attribute supplies the value when configuration has none.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://news.example/programs/getpagehtml/api.xml")>  _
        Public ReadOnly Property newsApiAddress() As String
            Get
                ' The indexer keys values by property name, so this string must match the property
                ' name exactly.
                Return CType(Me("newsApiAddress"),String)
            End Get
        End Property

        ''' <summary>
        ''' Reading Default is what arms save-on-shutdown; an instance made with New is separate,
        ''' unsynchronized and is not saved by the Shutdown handler.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                ' Once registered, later calls skip the lock.
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        ' Checked again inside the lock because another thread may have registered
                        ' the handler after the outer check; without it, Save would run twice at
                        ' shutdown.
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                ' The same instance is returned on every call, whether or not this call registered
                ' the handler.
                Return defaultInstance
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.GetPageHTML.My.MySettings
            Get
                ' Routing My.Settings through Default means the first access anywhere registers
                ' the shutdown save.
                Return Global.GetPageHTML.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
