'------------------------------------------------------------------------------
' The program's user settings (My.Settings), saved at exit and read back at the next start.
'------------------------------------------------------------------------------
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean
        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                ' Mono writes a value that was never set as empty, so each one is set before saving.
                For Each value As Global.System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                    value.PropertyValue = value.PropertyValue
                Next
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        ' A zero width means no size has been saved yet.
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property WindowSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("WindowSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("WindowSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property 日付windowSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("日付windowSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("日付windowSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property 計算式windowSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("計算式windowSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("計算式windowSize") = value
            End Set
        End Property

        ' One date format a line; a line beginning with "g" is shown in the Japanese era.
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("yyyy/MM/dd" & vbCrLf & "yyyy年M月d日" & vbCrLf & "ggy年M月d日" & vbCrLf & "M月d日(ddd)")>
        Public Property 日付Format() As String
            Get
                Return CType(Me("日付Format"), String)
            End Get
            Set(ByVal value As String)
                Me("日付Format") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("メイリオ, 12pt")>
        Public Property テキストフォント() As Global.System.Drawing.Font
            Get
                Return CType(Me("テキストフォント"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("テキストフォント") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property 計算結果書式() As String
            Get
                Return CType(Me("計算結果書式"), String)
            End Get
            Set(ByVal value As String)
                Me("計算結果書式") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property 計算式() As String
            Get
                Return CType(Me("計算式"), String)
            End Get
            Set(ByVal value As String)
                Me("計算式") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.クリップ文字変更.My.MySettings
            Get
                Return Global.クリップ文字変更.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
