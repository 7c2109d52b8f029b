Option Strict On
Option Explicit On


Namespace My

    ''' <summary>
    ''' The program's settings with their defaults. GL and SoldGiftedLoaned are per user and are
    ''' written back on exit when My.Application.SaveMySettingsOnExit is set.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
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

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public ReadOnly Property MinTotal() As Long
            Get
                Return CType(Me("MinTotal"), Long)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public ReadOnly Property MinCount() As Long
            Get
                Return CType(Me("MinCount"), Long)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SoldGiftedLoaned() As Boolean
            Get
                Return CType(Me("SoldGiftedLoaned"), Boolean)
            End Get
            Set
                Me("SoldGiftedLoaned") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property GL() As Boolean
            Get
                Return CType(Me("GL"), Boolean)
            End Get
            Set
                Me("GL") = Value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property PistolBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("PistolBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property PistolFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("PistolFC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property PistolSEMIBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("PistolSEMIBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property PistolSEMIFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("PistolSEMIFC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property RifleBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("RifleBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property RifleFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("RifleFC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property RifleSEMIBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("RifleSEMIBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property RifleSEMIFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("RifleSEMIFC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property ShotgunBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("ShotgunBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property ShotgunFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("ShotgunFC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property OtherBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("OtherBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property OtherFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("OtherFC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public ReadOnly Property SoldGiftedBC() As Global.System.Drawing.Color
            Get
                Return CType(Me("SoldGiftedBC"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public ReadOnly Property SoldGiftedFC() As Global.System.Drawing.Color
            Get
                Return CType(Me("SoldGiftedFC"), Global.System.Drawing.Color)
            End Get
        End Property
    End Class
End Namespace
