Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.5.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property key() As String
            Get
                Return CType(Me("key"),String)
            End Get
            Set
                Me("key") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lang() As String
            Get
                Return CType(Me("lang"),String)
            End Get
            Set
                Me("lang") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property start_pos() As String
            Get
                Return CType(Me("start_pos"),String)
            End Get
            Set
                Me("start_pos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_break_periods() As String
            Get
                Return CType(Me("no_break_periods"),String)
            End Get
            Set
                Me("no_break_periods") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_break_days() As String
            Get
                Return CType(Me("no_break_days"),String)
            End Get
            Set
                Me("no_break_days") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_sound() As Boolean
            Get
                Return CType(Me("use_sound"),Boolean)
            End Get
            Set
                Me("use_sound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property start_sound() As String
            Get
                Return CType(Me("start_sound"),String)
            End Get
            Set
                Me("start_sound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property end_sound() As String
            Get
                Return CType(Me("end_sound"),String)
            End Get
            Set
                Me("end_sound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property upgraded() As Boolean
            Get
                Return CType(Me("upgraded"),Boolean)
            End Get
            Set
                Me("upgraded") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delay() As Integer
            Get
                Return CType(Me("delay"),Integer)
            End Get
            Set
                Me("delay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property copied_v6() As Boolean
            Get
                Return CType(Me("copied_v6"),Boolean)
            End Get
            Set
                Me("copied_v6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autorun() As Boolean
            Get
                Return CType(Me("autorun"),Boolean)
            End Get
            Set
                Me("autorun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/order.htm?source=ui")>  _
        Public Property u_order() As String
            Get
                Return CType(Me("u_order"),String)
            End Get
            Set
                Me("u_order") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/overview/what-new.htm")>  _
        Public Property u_updates() As String
            Get
                Return CType(Me("u_updates"),String)
            End Get
            Set
                Me("u_updates") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/pc-work-break.zip")>  _
        Public Property u_installer() As String
            Get
                Return CType(Me("u_installer"),String)
            End Get
            Set
                Me("u_installer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/?source=pcwb-ui")>  _
        Public Property u_company() As String
            Get
                Return CType(Me("u_company"),String)
            End Get
            Set
                Me("u_company") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/?source=ui")>  _
        Public Property u_home() As String
            Get
                Return CType(Me("u_home"),String)
            End Get
            Set
                Me("u_home") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/manual/about.htm")>  _
        Public Property u_about() As String
            Get
                Return CType(Me("u_about"),String)
            End Get
            Set
                Me("u_about") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/manual/break.htm")>  _
        Public Property u_break() As String
            Get
                Return CType(Me("u_break"),String)
            End Get
            Set
                Me("u_break") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/manual/break-settings.htm")>  _
        Public Property u_breaks() As String
            Get
                Return CType(Me("u_breaks"),String)
            End Get
            Set
                Me("u_breaks") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/")>  _
        Public Property u_help() As String
            Get
                Return CType(Me("u_help"),String)
            End Get
            Set
                Me("u_help") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://youtu.be/example")>  _
        Public Property u_ytb() As String
            Get
                Return CType(Me("u_ytb"),String)
            End Get
            Set
                Me("u_ytb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/?selectedTab=recommend")>  _
        Public Property u_recommend() As String
            Get
                Return CType(Me("u_recommend"),String)
            End Get
            Set
                Me("u_recommend") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/faq.htm")>  _
        Public Property u_faq() As String
            Get
                Return CType(Me("u_faq"),String)
            End Get
            Set
                Me("u_faq") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/translate.htm")>  _
        Public Property u_translate() As String
            Get
                Return CType(Me("u_translate"),String)
            End Get
            Set
                Me("u_translate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/contact.htm")>  _
        Public Property u_support() As String
            Get
                Return CType(Me("u_support"),String)
            End Get
            Set
                Me("u_support") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.facebook.com/ExampleVendorSoftware/")>  _
        Public Property u_facebook() As String
            Get
                Return CType(Me("u_facebook"),String)
            End Get
            Set
                Me("u_facebook") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://twitter.com/ExampleVendorApps")>  _
        Public Property u_twitter() As String
            Get
                Return CType(Me("u_twitter"),String)
            End Get
            Set
                Me("u_twitter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/contact.htm?selectedTab=key")>  _
        Public Property u_key() As String
            Get
                Return CType(Me("u_key"),String)
            End Get
            Set
                Me("u_key") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/manual/options.htm")>  _
        Public Property u_options() As String
            Get
                Return CType(Me("u_options"),String)
            End Get
            Set
                Me("u_options") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/pc-work-break/help/manual/statistics.htm")>  _
        Public Property u_statistics() As String
            Get
                Return CType(Me("u_statistics"),String)
            End Get
            Set
                Me("u_statistics") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://vendor.example/vers/pcwb.txt")>  _
        Public Property u_ver() As String
            Get
                Return CType(Me("u_ver"),String)
            End Get
            Set
                Me("u_ver") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/pc-work-break/order.htm?source=ui")>  _
        Public Property u_order_de() As String
            Get
                Return CType(Me("u_order_de"),String)
            End Get
            Set
                Me("u_order_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/pc-work-break/order.htm?source=ui")>  _
        Public Property u_order_fr() As String
            Get
                Return CType(Me("u_order_fr"),String)
            End Get
            Set
                Me("u_order_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/?source=pcwb-ui")>  _
        Public Property u_company_de() As String
            Get
                Return CType(Me("u_company_de"),String)
            End Get
            Set
                Me("u_company_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/?source=pcwb-ui")>  _
        Public Property u_company_fr() As String
            Get
                Return CType(Me("u_company_fr"),String)
            End Get
            Set
                Me("u_company_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/pc-work-break/?source=ui")>  _
        Public Property u_home_de() As String
            Get
                Return CType(Me("u_home_de"),String)
            End Get
            Set
                Me("u_home_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/pc-work-break/?source=ui")>  _
        Public Property u_home_fr() As String
            Get
                Return CType(Me("u_home_fr"),String)
            End Get
            Set
                Me("u_home_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/pc-work-break/?selectedTab=recommend")>  _
        Public Property u_recommend_de() As String
            Get
                Return CType(Me("u_recommend_de"),String)
            End Get
            Set
                Me("u_recommend_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/pc-work-break/?selectedTab=recommend")>  _
        Public Property u_recommend_fr() As String
            Get
                Return CType(Me("u_recommend_fr"),String)
            End Get
            Set
                Me("u_recommend_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/pc-work-break/faq.htm")>  _
        Public Property u_faq_de() As String
            Get
                Return CType(Me("u_faq_de"),String)
            End Get
            Set
                Me("u_faq_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/pc-work-break/faq.htm")>  _
        Public Property u_faq_fr() As String
            Get
                Return CType(Me("u_faq_fr"),String)
            End Get
            Set
                Me("u_faq_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/contact.htm")>  _
        Public Property u_support_de() As String
            Get
                Return CType(Me("u_support_de"),String)
            End Get
            Set
                Me("u_support_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/contact.htm")>  _
        Public Property u_support_fr() As String
            Get
                Return CType(Me("u_support_fr"),String)
            End Get
            Set
                Me("u_support_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/contact.htm?selectedTab=key")>  _
        Public Property u_key_de() As String
            Get
                Return CType(Me("u_key_de"),String)
            End Get
            Set
                Me("u_key_de") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/contact.htm?selectedTab=key")>  _
        Public Property u_key_fr() As String
            Get
                Return CType(Me("u_key_fr"),String)
            End Get
            Set
                Me("u_key_fr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/pc-work-break/order.htm?source=ui")>  _
        Public Property u_order_sc() As String
            Get
                Return CType(Me("u_order_sc"),String)
            End Get
            Set
                Me("u_order_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/pc-work-break/order.htm?source=ui")>  _
        Public Property u_order_tc() As String
            Get
                Return CType(Me("u_order_tc"),String)
            End Get
            Set
                Me("u_order_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/?source=pcwb-ui")>  _
        Public Property u_company_sc() As String
            Get
                Return CType(Me("u_company_sc"),String)
            End Get
            Set
                Me("u_company_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/?source=pcwb-ui")>  _
        Public Property u_company_tc() As String
            Get
                Return CType(Me("u_company_tc"),String)
            End Get
            Set
                Me("u_company_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/pc-work-break/?source=ui")>  _
        Public Property u_home_sc() As String
            Get
                Return CType(Me("u_home_sc"),String)
            End Get
            Set
                Me("u_home_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/pc-work-break/?source=ui")>  _
        Public Property u_home_tc() As String
            Get
                Return CType(Me("u_home_tc"),String)
            End Get
            Set
                Me("u_home_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/pc-work-break/?selectedTab=recommend")>  _
        Public Property u_recommend_sc() As String
            Get
                Return CType(Me("u_recommend_sc"),String)
            End Get
            Set
                Me("u_recommend_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/pc-work-break/?selectedTab=recommend")>  _
        Public Property u_recommend_tc() As String
            Get
                Return CType(Me("u_recommend_tc"),String)
            End Get
            Set
                Me("u_recommend_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/pc-work-break/faq.htm")>  _
        Public Property u_faq_sc() As String
            Get
                Return CType(Me("u_faq_sc"),String)
            End Get
            Set
                Me("u_faq_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/pc-work-break/faq.htm")>  _
        Public Property u_faq_tc() As String
            Get
                Return CType(Me("u_faq_tc"),String)
            End Get
            Set
                Me("u_faq_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/contact.htm")>  _
        Public Property u_support_sc() As String
            Get
                Return CType(Me("u_support_sc"),String)
            End Get
            Set
                Me("u_support_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/contact.htm")>  _
        Public Property u_support_tc() As String
            Get
                Return CType(Me("u_support_tc"),String)
            End Get
            Set
                Me("u_support_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/contact.htm?selectedTab=key")>  _
        Public Property u_key_sc() As String
            Get
                Return CType(Me("u_key_sc"),String)
            End Get
            Set
                Me("u_key_sc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/contact.htm?selectedTab=key")>  _
        Public Property u_key_tc() As String
            Get
                Return CType(Me("u_key_tc"),String)
            End Get
            Set
                Me("u_key_tc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property u_show_help() As String
            Get
                Return CType(Me("u_show_help"),String)
            End Get
            Set
                Me("u_show_help") = value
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
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
