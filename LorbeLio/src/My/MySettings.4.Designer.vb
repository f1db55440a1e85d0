Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG295() As Boolean
            Get
                Return CType(Me("FLAG295"),Boolean)
            End Get
            Set
                Me("FLAG295") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG296() As Boolean
            Get
                Return CType(Me("FLAG296"),Boolean)
            End Get
            Set
                Me("FLAG296") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG297() As Boolean
            Get
                Return CType(Me("FLAG297"),Boolean)
            End Get
            Set
                Me("FLAG297") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG298() As Boolean
            Get
                Return CType(Me("FLAG298"),Boolean)
            End Get
            Set
                Me("FLAG298") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG299() As Boolean
            Get
                Return CType(Me("FLAG299"),Boolean)
            End Get
            Set
                Me("FLAG299") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG300() As Boolean
            Get
                Return CType(Me("FLAG300"),Boolean)
            End Get
            Set
                Me("FLAG300") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG301() As Boolean
            Get
                Return CType(Me("FLAG301"),Boolean)
            End Get
            Set
                Me("FLAG301") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG302() As Boolean
            Get
                Return CType(Me("FLAG302"),Boolean)
            End Get
            Set
                Me("FLAG302") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG303() As Boolean
            Get
                Return CType(Me("FLAG303"),Boolean)
            End Get
            Set
                Me("FLAG303") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG304() As Boolean
            Get
                Return CType(Me("FLAG304"),Boolean)
            End Get
            Set
                Me("FLAG304") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG305() As Boolean
            Get
                Return CType(Me("FLAG305"),Boolean)
            End Get
            Set
                Me("FLAG305") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG306() As Boolean
            Get
                Return CType(Me("FLAG306"),Boolean)
            End Get
            Set
                Me("FLAG306") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG307() As Boolean
            Get
                Return CType(Me("FLAG307"),Boolean)
            End Get
            Set
                Me("FLAG307") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG308() As Boolean
            Get
                Return CType(Me("FLAG308"),Boolean)
            End Get
            Set
                Me("FLAG308") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG309() As Boolean
            Get
                Return CType(Me("FLAG309"),Boolean)
            End Get
            Set
                Me("FLAG309") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG310() As Boolean
            Get
                Return CType(Me("FLAG310"),Boolean)
            End Get
            Set
                Me("FLAG310") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG311() As Boolean
            Get
                Return CType(Me("FLAG311"),Boolean)
            End Get
            Set
                Me("FLAG311") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG312() As Boolean
            Get
                Return CType(Me("FLAG312"),Boolean)
            End Get
            Set
                Me("FLAG312") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG313() As Boolean
            Get
                Return CType(Me("FLAG313"),Boolean)
            End Get
            Set
                Me("FLAG313") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG314() As Boolean
            Get
                Return CType(Me("FLAG314"),Boolean)
            End Get
            Set
                Me("FLAG314") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG315() As Boolean
            Get
                Return CType(Me("FLAG315"),Boolean)
            End Get
            Set
                Me("FLAG315") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG316() As Boolean
            Get
                Return CType(Me("FLAG316"),Boolean)
            End Get
            Set
                Me("FLAG316") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG317() As Boolean
            Get
                Return CType(Me("FLAG317"),Boolean)
            End Get
            Set
                Me("FLAG317") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG318() As Boolean
            Get
                Return CType(Me("FLAG318"),Boolean)
            End Get
            Set
                Me("FLAG318") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG319() As Boolean
            Get
                Return CType(Me("FLAG319"),Boolean)
            End Get
            Set
                Me("FLAG319") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG320() As Boolean
            Get
                Return CType(Me("FLAG320"),Boolean)
            End Get
            Set
                Me("FLAG320") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG321() As Boolean
            Get
                Return CType(Me("FLAG321"),Boolean)
            End Get
            Set
                Me("FLAG321") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG322() As Boolean
            Get
                Return CType(Me("FLAG322"),Boolean)
            End Get
            Set
                Me("FLAG322") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG323() As Boolean
            Get
                Return CType(Me("FLAG323"),Boolean)
            End Get
            Set
                Me("FLAG323") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG324() As Boolean
            Get
                Return CType(Me("FLAG324"),Boolean)
            End Get
            Set
                Me("FLAG324") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG325() As Boolean
            Get
                Return CType(Me("FLAG325"),Boolean)
            End Get
            Set
                Me("FLAG325") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG326() As Boolean
            Get
                Return CType(Me("FLAG326"),Boolean)
            End Get
            Set
                Me("FLAG326") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG327() As Boolean
            Get
                Return CType(Me("FLAG327"),Boolean)
            End Get
            Set
                Me("FLAG327") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG328() As Boolean
            Get
                Return CType(Me("FLAG328"),Boolean)
            End Get
            Set
                Me("FLAG328") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG329() As Boolean
            Get
                Return CType(Me("FLAG329"),Boolean)
            End Get
            Set
                Me("FLAG329") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG330() As Boolean
            Get
                Return CType(Me("FLAG330"),Boolean)
            End Get
            Set
                Me("FLAG330") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG331() As Boolean
            Get
                Return CType(Me("FLAG331"),Boolean)
            End Get
            Set
                Me("FLAG331") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG332() As Boolean
            Get
                Return CType(Me("FLAG332"),Boolean)
            End Get
            Set
                Me("FLAG332") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG333() As Boolean
            Get
                Return CType(Me("FLAG333"),Boolean)
            End Get
            Set
                Me("FLAG333") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG334() As Boolean
            Get
                Return CType(Me("FLAG334"),Boolean)
            End Get
            Set
                Me("FLAG334") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG335() As Boolean
            Get
                Return CType(Me("FLAG335"),Boolean)
            End Get
            Set
                Me("FLAG335") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG336() As Boolean
            Get
                Return CType(Me("FLAG336"),Boolean)
            End Get
            Set
                Me("FLAG336") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG337() As Boolean
            Get
                Return CType(Me("FLAG337"),Boolean)
            End Get
            Set
                Me("FLAG337") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG338() As Boolean
            Get
                Return CType(Me("FLAG338"),Boolean)
            End Get
            Set
                Me("FLAG338") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG339() As Boolean
            Get
                Return CType(Me("FLAG339"),Boolean)
            End Get
            Set
                Me("FLAG339") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG340() As Boolean
            Get
                Return CType(Me("FLAG340"),Boolean)
            End Get
            Set
                Me("FLAG340") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG341() As Boolean
            Get
                Return CType(Me("FLAG341"),Boolean)
            End Get
            Set
                Me("FLAG341") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG342() As Boolean
            Get
                Return CType(Me("FLAG342"),Boolean)
            End Get
            Set
                Me("FLAG342") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG343() As Boolean
            Get
                Return CType(Me("FLAG343"),Boolean)
            End Get
            Set
                Me("FLAG343") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG344() As Boolean
            Get
                Return CType(Me("FLAG344"),Boolean)
            End Get
            Set
                Me("FLAG344") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG345() As Boolean
            Get
                Return CType(Me("FLAG345"),Boolean)
            End Get
            Set
                Me("FLAG345") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG346() As Boolean
            Get
                Return CType(Me("FLAG346"),Boolean)
            End Get
            Set
                Me("FLAG346") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG347() As Boolean
            Get
                Return CType(Me("FLAG347"),Boolean)
            End Get
            Set
                Me("FLAG347") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG348() As Boolean
            Get
                Return CType(Me("FLAG348"),Boolean)
            End Get
            Set
                Me("FLAG348") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG349() As Boolean
            Get
                Return CType(Me("FLAG349"),Boolean)
            End Get
            Set
                Me("FLAG349") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG350() As Boolean
            Get
                Return CType(Me("FLAG350"),Boolean)
            End Get
            Set
                Me("FLAG350") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG351() As Boolean
            Get
                Return CType(Me("FLAG351"),Boolean)
            End Get
            Set
                Me("FLAG351") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG352() As Boolean
            Get
                Return CType(Me("FLAG352"),Boolean)
            End Get
            Set
                Me("FLAG352") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG353() As Boolean
            Get
                Return CType(Me("FLAG353"),Boolean)
            End Get
            Set
                Me("FLAG353") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG354() As Boolean
            Get
                Return CType(Me("FLAG354"),Boolean)
            End Get
            Set
                Me("FLAG354") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG355() As Boolean
            Get
                Return CType(Me("FLAG355"),Boolean)
            End Get
            Set
                Me("FLAG355") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG356() As Boolean
            Get
                Return CType(Me("FLAG356"),Boolean)
            End Get
            Set
                Me("FLAG356") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG357() As Boolean
            Get
                Return CType(Me("FLAG357"),Boolean)
            End Get
            Set
                Me("FLAG357") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG358() As Boolean
            Get
                Return CType(Me("FLAG358"),Boolean)
            End Get
            Set
                Me("FLAG358") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG359() As Boolean
            Get
                Return CType(Me("FLAG359"),Boolean)
            End Get
            Set
                Me("FLAG359") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG360() As Boolean
            Get
                Return CType(Me("FLAG360"),Boolean)
            End Get
            Set
                Me("FLAG360") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG361() As Boolean
            Get
                Return CType(Me("FLAG361"),Boolean)
            End Get
            Set
                Me("FLAG361") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG362() As Boolean
            Get
                Return CType(Me("FLAG362"),Boolean)
            End Get
            Set
                Me("FLAG362") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG363() As Boolean
            Get
                Return CType(Me("FLAG363"),Boolean)
            End Get
            Set
                Me("FLAG363") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG364() As Boolean
            Get
                Return CType(Me("FLAG364"),Boolean)
            End Get
            Set
                Me("FLAG364") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG365() As Boolean
            Get
                Return CType(Me("FLAG365"),Boolean)
            End Get
            Set
                Me("FLAG365") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG366() As Boolean
            Get
                Return CType(Me("FLAG366"),Boolean)
            End Get
            Set
                Me("FLAG366") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG367() As Boolean
            Get
                Return CType(Me("FLAG367"),Boolean)
            End Get
            Set
                Me("FLAG367") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG368() As Boolean
            Get
                Return CType(Me("FLAG368"),Boolean)
            End Get
            Set
                Me("FLAG368") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG369() As Boolean
            Get
                Return CType(Me("FLAG369"),Boolean)
            End Get
            Set
                Me("FLAG369") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG370() As Boolean
            Get
                Return CType(Me("FLAG370"),Boolean)
            End Get
            Set
                Me("FLAG370") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG371() As Boolean
            Get
                Return CType(Me("FLAG371"),Boolean)
            End Get
            Set
                Me("FLAG371") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG372() As Boolean
            Get
                Return CType(Me("FLAG372"),Boolean)
            End Get
            Set
                Me("FLAG372") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG373() As Boolean
            Get
                Return CType(Me("FLAG373"),Boolean)
            End Get
            Set
                Me("FLAG373") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG374() As Boolean
            Get
                Return CType(Me("FLAG374"),Boolean)
            End Get
            Set
                Me("FLAG374") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG375() As Boolean
            Get
                Return CType(Me("FLAG375"),Boolean)
            End Get
            Set
                Me("FLAG375") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG376() As Boolean
            Get
                Return CType(Me("FLAG376"),Boolean)
            End Get
            Set
                Me("FLAG376") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG377() As Boolean
            Get
                Return CType(Me("FLAG377"),Boolean)
            End Get
            Set
                Me("FLAG377") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG378() As Boolean
            Get
                Return CType(Me("FLAG378"),Boolean)
            End Get
            Set
                Me("FLAG378") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG379() As Boolean
            Get
                Return CType(Me("FLAG379"),Boolean)
            End Get
            Set
                Me("FLAG379") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG380() As Boolean
            Get
                Return CType(Me("FLAG380"),Boolean)
            End Get
            Set
                Me("FLAG380") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG381() As Boolean
            Get
                Return CType(Me("FLAG381"),Boolean)
            End Get
            Set
                Me("FLAG381") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG382() As Boolean
            Get
                Return CType(Me("FLAG382"),Boolean)
            End Get
            Set
                Me("FLAG382") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG383() As Boolean
            Get
                Return CType(Me("FLAG383"),Boolean)
            End Get
            Set
                Me("FLAG383") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG384() As Boolean
            Get
                Return CType(Me("FLAG384"),Boolean)
            End Get
            Set
                Me("FLAG384") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG385() As Boolean
            Get
                Return CType(Me("FLAG385"),Boolean)
            End Get
            Set
                Me("FLAG385") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG386() As Boolean
            Get
                Return CType(Me("FLAG386"),Boolean)
            End Get
            Set
                Me("FLAG386") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG387() As Boolean
            Get
                Return CType(Me("FLAG387"),Boolean)
            End Get
            Set
                Me("FLAG387") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG388() As Boolean
            Get
                Return CType(Me("FLAG388"),Boolean)
            End Get
            Set
                Me("FLAG388") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG389() As Boolean
            Get
                Return CType(Me("FLAG389"),Boolean)
            End Get
            Set
                Me("FLAG389") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG390() As Boolean
            Get
                Return CType(Me("FLAG390"),Boolean)
            End Get
            Set
                Me("FLAG390") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG391() As Boolean
            Get
                Return CType(Me("FLAG391"),Boolean)
            End Get
            Set
                Me("FLAG391") = value
            End Set
        End Property
    End Class
End Namespace
