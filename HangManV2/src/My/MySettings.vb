' Exposes the user-scoped settings as typed properties over the settings base class's string-keyed
' store: a dictionary number, minimum and maximum word values, and five numbered name and score
' entries. All access goes through one shared synchronized instance returned by Default. In
' Windows Forms builds, the first read of Default also attaches a single shutdown handler, which
' saves the settings at exit when the application's save-on-exit option is on.
Namespace My

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Created once when the class is first used; Synchronized wraps it so that its settings can be
    ''' read and written from several threads.
    ''' </summary>
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Set after the shutdown handler is attached, so every later read of Default skips the lock.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Guards the check-and-attach of the handler, so two threads reading Default at the same
    ''' moment cannot both attach it.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Saves only when the application's save-on-exit option is set; otherwise, changes made
        ' during the run are not persisted at shutdown.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

    Public Shared ReadOnly Property [Default]() As MySettings

        Get

#If _MyType = "WindowsForms" Then
                   ' The first check runs without the lock. The second check inside the lock
                   ' repeats the test because another thread may have attached the handler while
                   ' this one waited.
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                ' Attached at most once, because a second attachment would save
                                ' the settings twice at shutdown.
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
            ' Returns the same shared instance on every call, whatever the build type.
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("2")> _
    Public Property DictNum() As Integer
        Get
            ' The indexer returns an Object. When no user value has been stored, the default
            ' attribute's text is converted to Integer, giving 2.
            Return CType(Me("DictNum"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("DictNum") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("5")> _
    Public Property MinWords() As String
        Get
            ' Stored as a String even though its default text is a number, so a caller that needs
            ' a count converts it itself; the unsaved value reads back as "5".
            Return CType(Me("MinWords"), String)
        End Get
        Set(ByVal value As String)
            Me("MinWords") = value
        End Set
    End Property


    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("15")> _
    Public Property MaxWords() As String
        Get
            ' Uses the same String storage as MinWords; the unsaved value reads back as "15".
            Return CType(Me("MaxWords"), String)
        End Get
        Set(ByVal value As String)
            Me("MaxWords") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Default1")> _
   Public Property Name1() As String
        Get
            ' Name1 to Name5 share their numbering with Score1 to Score5. Each unsaved name reads
            ' back as the text in its own attribute.
            Return CType(Me("Name1"), String)
        End Get
        Set(ByVal value As String)
            Me("Name1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Default2")> _
    Public Property Name2() As String
        Get
            Return CType(Me("Name2"), String)
        End Get
        Set(ByVal value As String)
            Me("Name2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Default3")> _
    Public Property Name3() As String
        Get
            Return CType(Me("Name3"), String)
        End Get
        Set(ByVal value As String)
            Me("Name3") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Default4")> _
    Public Property Name4() As String
        Get
            Return CType(Me("Name4"), String)
        End Get
        Set(ByVal value As String)
            Me("Name4") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Default5")> _
    Public Property Name5() As String
        Get
            Return CType(Me("Name5"), String)
        End Get
        Set(ByVal value As String)
            Me("Name5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.Configuration.DefaultSettingValueAttribute("50.000")> _
    Public Property Score1() As Decimal
        Get
            ' The default texts descend by 10 per slot, from 50.000 in Score1 to 10.000 in Score5.
            ' The text is converted to Decimal when no user value exists.
            Return CType(Me("Score1"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me("Score1") = value
        End Set
    End Property


    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("40.000")> _
    Public Property Score2() As Decimal
        Get
            Return CType(Me("Score2"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me("Score2") = value
        End Set
    End Property


    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("30.000")> _
    Public Property Score3() As Decimal
        Get
            Return CType(Me("Score3"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me("Score3") = value
        End Set
    End Property


    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("20.000")> _
    Public Property Score4() As Decimal
        Get
            Return CType(Me("Score4"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me("Score4") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("10.000")> _
    Public Property Score5() As Decimal
        Get
            ' The last of the five score slots; its default is the lowest of them.
            Return CType(Me("Score5"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me("Score5") = value
        End Set
    End Property
End Class
End Namespace
