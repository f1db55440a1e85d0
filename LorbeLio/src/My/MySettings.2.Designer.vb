Option Strict On
Option Explicit On


Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME232() As String
            Get
                Return CType(Me("NAME232"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME232") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME233() As String
            Get
                Return CType(Me("NAME233"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME233") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME234() As String
            Get
                Return CType(Me("NAME234"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME234") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME235() As String
            Get
                Return CType(Me("NAME235"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME235") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME236() As String
            Get
                Return CType(Me("NAME236"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME236") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME237() As String
            Get
                Return CType(Me("NAME237"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME237") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME238() As String
            Get
                Return CType(Me("NAME238"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME238") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME239() As String
            Get
                Return CType(Me("NAME239"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME239") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME240() As String
            Get
                Return CType(Me("NAME240"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME240") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME241() As String
            Get
                Return CType(Me("NAME241"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME241") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME242() As String
            Get
                Return CType(Me("NAME242"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME242") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME243() As String
            Get
                Return CType(Me("NAME243"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME243") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME244() As String
            Get
                Return CType(Me("NAME244"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME244") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME245() As String
            Get
                Return CType(Me("NAME245"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME245") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME246() As String
            Get
                Return CType(Me("NAME246"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME246") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME247() As String
            Get
                Return CType(Me("NAME247"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME247") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME248() As String
            Get
                Return CType(Me("NAME248"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME248") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME249() As String
            Get
                Return CType(Me("NAME249"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME249") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME250() As String
            Get
                Return CType(Me("NAME250"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME250") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME251() As String
            Get
                Return CType(Me("NAME251"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME251") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME252() As String
            Get
                Return CType(Me("NAME252"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME252") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME253() As String
            Get
                Return CType(Me("NAME253"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME253") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME254() As String
            Get
                Return CType(Me("NAME254"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME254") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME255() As String
            Get
                Return CType(Me("NAME255"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME255") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME256() As String
            Get
                Return CType(Me("NAME256"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME256") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME257() As String
            Get
                Return CType(Me("NAME257"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME257") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME258() As String
            Get
                Return CType(Me("NAME258"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME258") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME259() As String
            Get
                Return CType(Me("NAME259"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME259") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME260() As String
            Get
                Return CType(Me("NAME260"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME260") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME261() As String
            Get
                Return CType(Me("NAME261"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME261") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME262() As String
            Get
                Return CType(Me("NAME262"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME262") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME263() As String
            Get
                Return CType(Me("NAME263"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME263") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME264() As String
            Get
                Return CType(Me("NAME264"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME264") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME265() As String
            Get
                Return CType(Me("NAME265"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME265") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME266() As String
            Get
                Return CType(Me("NAME266"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME266") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME267() As String
            Get
                Return CType(Me("NAME267"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME267") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME268() As String
            Get
                Return CType(Me("NAME268"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME268") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME269() As String
            Get
                Return CType(Me("NAME269"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME269") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME270() As String
            Get
                Return CType(Me("NAME270"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME270") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME271() As String
            Get
                Return CType(Me("NAME271"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME271") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME272() As String
            Get
                Return CType(Me("NAME272"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME272") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME273() As String
            Get
                Return CType(Me("NAME273"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME273") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME274() As String
            Get
                Return CType(Me("NAME274"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME274") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME275() As String
            Get
                Return CType(Me("NAME275"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME275") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME276() As String
            Get
                Return CType(Me("NAME276"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME276") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME277() As String
            Get
                Return CType(Me("NAME277"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME277") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME278() As String
            Get
                Return CType(Me("NAME278"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME278") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME279() As String
            Get
                Return CType(Me("NAME279"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME279") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME280() As String
            Get
                Return CType(Me("NAME280"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME280") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME281() As String
            Get
                Return CType(Me("NAME281"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME281") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME282() As String
            Get
                Return CType(Me("NAME282"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME282") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME283() As String
            Get
                Return CType(Me("NAME283"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME283") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME284() As String
            Get
                Return CType(Me("NAME284"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME284") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME285() As String
            Get
                Return CType(Me("NAME285"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME285") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME286() As String
            Get
                Return CType(Me("NAME286"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME286") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME287() As String
            Get
                Return CType(Me("NAME287"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME287") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME288() As String
            Get
                Return CType(Me("NAME288"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME288") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME289() As String
            Get
                Return CType(Me("NAME289"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME289") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME290() As String
            Get
                Return CType(Me("NAME290"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME290") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME291() As String
            Get
                Return CType(Me("NAME291"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME291") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME292() As String
            Get
                Return CType(Me("NAME292"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME292") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME293() As String
            Get
                Return CType(Me("NAME293"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME293") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME294() As String
            Get
                Return CType(Me("NAME294"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME294") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME295() As String
            Get
                Return CType(Me("NAME295"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME295") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME296() As String
            Get
                Return CType(Me("NAME296"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME296") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME297() As String
            Get
                Return CType(Me("NAME297"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME297") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME298() As String
            Get
                Return CType(Me("NAME298"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME298") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME299() As String
            Get
                Return CType(Me("NAME299"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME299") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME300() As String
            Get
                Return CType(Me("NAME300"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME300") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME301() As String
            Get
                Return CType(Me("NAME301"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME301") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME302() As String
            Get
                Return CType(Me("NAME302"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME302") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME303() As String
            Get
                Return CType(Me("NAME303"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME303") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME304() As String
            Get
                Return CType(Me("NAME304"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME304") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME305() As String
            Get
                Return CType(Me("NAME305"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME305") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME306() As String
            Get
                Return CType(Me("NAME306"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME306") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME307() As String
            Get
                Return CType(Me("NAME307"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME307") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME308() As String
            Get
                Return CType(Me("NAME308"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME308") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME309() As String
            Get
                Return CType(Me("NAME309"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME309") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME310() As String
            Get
                Return CType(Me("NAME310"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME310") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME311() As String
            Get
                Return CType(Me("NAME311"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME311") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME312() As String
            Get
                Return CType(Me("NAME312"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME312") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME313() As String
            Get
                Return CType(Me("NAME313"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME313") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME314() As String
            Get
                Return CType(Me("NAME314"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME314") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME315() As String
            Get
                Return CType(Me("NAME315"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME315") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME316() As String
            Get
                Return CType(Me("NAME316"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME316") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME317() As String
            Get
                Return CType(Me("NAME317"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME317") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NAME318() As String
            Get
                Return CType(Me("NAME318"), String)
            End Get
            Set(ByVal value As String)
                Me("NAME318") = value
            End Set
        End Property
    End Class
End Namespace
