Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PakhshSedad() As Boolean
            Get
                Return CType(Me("PakhshSedad"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PakhshSedad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property OnTop() As Boolean
            Get
                Return CType(Me("OnTop"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property TarikhBaEstefadehAzFileXML() As Boolean
            Get
                Return CType(Me("TarikhBaEstefadehAzFileXML"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TarikhBaEstefadehAzFileXML") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property EkhtelafTarikhHijriGhamary() As Integer
            Get
                Return CType(Me("EkhtelafTarikhHijriGhamary"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("EkhtelafTarikhHijriGhamary") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property EstefadehAzAksBarayBackMaghaleh() As String
            Get
                Return CType(Me("EstefadehAzAksBarayBackMaghaleh"), String)
            End Get
            Set(ByVal value As String)
                Me("EstefadehAzAksBarayBackMaghaleh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Ivory")> _
        Public Property ColorBackMaghaleh() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorBackMaghaleh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ColorBackMaghaleh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property NamyeshManba() As Boolean
            Get
                Return CType(Me("NamyeshManba"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("NamyeshManba") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(Khali)> _
        Public Property AlaghehMandyha() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("AlaghehMandyha"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("AlaghehMandyha") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(Khali)> _
        Public Property Ketab1Setareh() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Ketab1Setareh"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("Ketab1Setareh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(Khali)> _
        Public Property Ketab2Setareh() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Ketab2Setareh"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("Ketab2Setareh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(Khali)> _
        Public Property Ketab3Setareh() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Ketab3Setareh"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("Ketab3Setareh") = value
            End Set
        End Property

        ''' <summary>
        ''' Mono writes back only the values that were assigned, so lists changed in place (Add,
        ''' RemoveAt) are assigned again before saving.
        ''' </summary>
        Public Overrides Sub Save()
            For Each Meghdar As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                Meghdar.PropertyValue = Meghdar.PropertyValue
            Next
            MyBase.Save()
        End Sub

        ' An empty StringCollection, as the settings designer writes it.
        Private Const Khali As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
            "<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />"
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.SalnamehSalamat.My.MySettings
            Get
                Return Global.SalnamehSalamat.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
