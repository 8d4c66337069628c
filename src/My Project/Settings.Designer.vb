Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("English")>  _
        Public Property lang() As String
            Get
                Return CType(Me("lang"),String)
            End Get
            Set
                Me("lang") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Images & text")>  _
        Public Property imgtxt() As String
            Get
                Return CType(Me("imgtxt"),String)
            End Get
            Set
                Me("imgtxt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Light")>  _
        Public Property theme() As String
            Get
                Return CType(Me("theme"),String)
            End Get
            Set
                Me("theme") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None")>  _
        Public Property character() As String
            Get
                Return CType(Me("character"),String)
            End Get
            Set
                Me("character") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LargeIcon")>  _
        Public Property view() As Global.System.Windows.Forms.View
            Get
                Return CType(Me("view"),Global.System.Windows.Forms.View)
            End Get
            Set
                Me("view") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None")>  _
        Public Property sort() As Global.System.Windows.Forms.SortOrder
            Get
                Return CType(Me("sort"),Global.System.Windows.Forms.SortOrder)
            End Get
            Set
                Me("sort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property autoclose() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("autoclose"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("autoclose") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property updatecheck() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("updatecheck"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("updatecheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property filepath() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("filepath"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("filepath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property grey() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("grey"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("grey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property cstmimg() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("cstmimg"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("cstmimg") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property tray() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("tray"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("tray") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property alwaystray() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("alwaystray"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("alwaystray") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property hrtp() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("hrtp"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("hrtp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property soew() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("soew"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("soew") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property podd() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("podd"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("podd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property lls() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("lls"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("lls") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property ms() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("ms"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("ms") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property eosd() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("eosd"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("eosd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property pcb() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("pcb"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("pcb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property _in() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("_in"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("_in") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property pofv() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("pofv"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("pofv") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property mof() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("mof"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("mof") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property sa() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("sa"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("sa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property ufo() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("ufo"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("ufo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property td() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("td"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("td") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property ddc() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("ddc"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("ddc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property lolk() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("lolk"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("lolk") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property iamp() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("iamp"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("iamp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property swr() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("swr"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("swr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property soku() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("soku"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("soku") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property hm() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("hm"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("hm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property ulil() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("ulil"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("ulil") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property stb() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("stb"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("stb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property ds() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("ds"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("ds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property gfw() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("gfw"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("gfw") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property isc() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("isc"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("isc") = value
            End Set
        End Property
    End Class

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
