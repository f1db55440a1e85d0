Option Strict On
Option Explicit On

Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG392() As Boolean
            Get
                Return CType(Me("FLAG392"),Boolean)
            End Get
            Set
                Me("FLAG392") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG393() As Boolean
            Get
                Return CType(Me("FLAG393"),Boolean)
            End Get
            Set
                Me("FLAG393") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG394() As Boolean
            Get
                Return CType(Me("FLAG394"),Boolean)
            End Get
            Set
                Me("FLAG394") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG395() As Boolean
            Get
                Return CType(Me("FLAG395"),Boolean)
            End Get
            Set
                Me("FLAG395") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG396() As Boolean
            Get
                Return CType(Me("FLAG396"),Boolean)
            End Get
            Set
                Me("FLAG396") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG397() As Boolean
            Get
                Return CType(Me("FLAG397"),Boolean)
            End Get
            Set
                Me("FLAG397") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG398() As Boolean
            Get
                Return CType(Me("FLAG398"),Boolean)
            End Get
            Set
                Me("FLAG398") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG399() As Boolean
            Get
                Return CType(Me("FLAG399"),Boolean)
            End Get
            Set
                Me("FLAG399") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG400() As Boolean
            Get
                Return CType(Me("FLAG400"),Boolean)
            End Get
            Set
                Me("FLAG400") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG401() As Boolean
            Get
                Return CType(Me("FLAG401"),Boolean)
            End Get
            Set
                Me("FLAG401") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG402() As Boolean
            Get
                Return CType(Me("FLAG402"),Boolean)
            End Get
            Set
                Me("FLAG402") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG403() As Boolean
            Get
                Return CType(Me("FLAG403"),Boolean)
            End Get
            Set
                Me("FLAG403") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG404() As Boolean
            Get
                Return CType(Me("FLAG404"),Boolean)
            End Get
            Set
                Me("FLAG404") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG405() As Boolean
            Get
                Return CType(Me("FLAG405"),Boolean)
            End Get
            Set
                Me("FLAG405") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG406() As Boolean
            Get
                Return CType(Me("FLAG406"),Boolean)
            End Get
            Set
                Me("FLAG406") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG407() As Boolean
            Get
                Return CType(Me("FLAG407"),Boolean)
            End Get
            Set
                Me("FLAG407") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG408() As Boolean
            Get
                Return CType(Me("FLAG408"),Boolean)
            End Get
            Set
                Me("FLAG408") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG409() As Boolean
            Get
                Return CType(Me("FLAG409"),Boolean)
            End Get
            Set
                Me("FLAG409") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG410() As Boolean
            Get
                Return CType(Me("FLAG410"),Boolean)
            End Get
            Set
                Me("FLAG410") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG411() As Boolean
            Get
                Return CType(Me("FLAG411"),Boolean)
            End Get
            Set
                Me("FLAG411") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG412() As Boolean
            Get
                Return CType(Me("FLAG412"),Boolean)
            End Get
            Set
                Me("FLAG412") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG413() As Boolean
            Get
                Return CType(Me("FLAG413"),Boolean)
            End Get
            Set
                Me("FLAG413") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG414() As Boolean
            Get
                Return CType(Me("FLAG414"),Boolean)
            End Get
            Set
                Me("FLAG414") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG415() As Boolean
            Get
                Return CType(Me("FLAG415"),Boolean)
            End Get
            Set
                Me("FLAG415") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG416() As Boolean
            Get
                Return CType(Me("FLAG416"),Boolean)
            End Get
            Set
                Me("FLAG416") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG417() As Boolean
            Get
                Return CType(Me("FLAG417"),Boolean)
            End Get
            Set
                Me("FLAG417") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG418() As Boolean
            Get
                Return CType(Me("FLAG418"),Boolean)
            End Get
            Set
                Me("FLAG418") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG419() As Boolean
            Get
                Return CType(Me("FLAG419"),Boolean)
            End Get
            Set
                Me("FLAG419") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG420() As Boolean
            Get
                Return CType(Me("FLAG420"),Boolean)
            End Get
            Set
                Me("FLAG420") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG421() As Boolean
            Get
                Return CType(Me("FLAG421"),Boolean)
            End Get
            Set
                Me("FLAG421") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG422() As Boolean
            Get
                Return CType(Me("FLAG422"),Boolean)
            End Get
            Set
                Me("FLAG422") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG423() As Boolean
            Get
                Return CType(Me("FLAG423"),Boolean)
            End Get
            Set
                Me("FLAG423") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG424() As Boolean
            Get
                Return CType(Me("FLAG424"),Boolean)
            End Get
            Set
                Me("FLAG424") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG425() As Boolean
            Get
                Return CType(Me("FLAG425"),Boolean)
            End Get
            Set
                Me("FLAG425") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG426() As Boolean
            Get
                Return CType(Me("FLAG426"),Boolean)
            End Get
            Set
                Me("FLAG426") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG427() As Boolean
            Get
                Return CType(Me("FLAG427"),Boolean)
            End Get
            Set
                Me("FLAG427") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG428() As Boolean
            Get
                Return CType(Me("FLAG428"),Boolean)
            End Get
            Set
                Me("FLAG428") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG429() As Boolean
            Get
                Return CType(Me("FLAG429"),Boolean)
            End Get
            Set
                Me("FLAG429") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG430() As Boolean
            Get
                Return CType(Me("FLAG430"),Boolean)
            End Get
            Set
                Me("FLAG430") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG431() As Boolean
            Get
                Return CType(Me("FLAG431"),Boolean)
            End Get
            Set
                Me("FLAG431") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG432() As Boolean
            Get
                Return CType(Me("FLAG432"),Boolean)
            End Get
            Set
                Me("FLAG432") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG433() As Boolean
            Get
                Return CType(Me("FLAG433"),Boolean)
            End Get
            Set
                Me("FLAG433") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG434() As Boolean
            Get
                Return CType(Me("FLAG434"),Boolean)
            End Get
            Set
                Me("FLAG434") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG435() As Boolean
            Get
                Return CType(Me("FLAG435"),Boolean)
            End Get
            Set
                Me("FLAG435") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG436() As Boolean
            Get
                Return CType(Me("FLAG436"),Boolean)
            End Get
            Set
                Me("FLAG436") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG437() As Boolean
            Get
                Return CType(Me("FLAG437"),Boolean)
            End Get
            Set
                Me("FLAG437") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG438() As Boolean
            Get
                Return CType(Me("FLAG438"),Boolean)
            End Get
            Set
                Me("FLAG438") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG439() As Boolean
            Get
                Return CType(Me("FLAG439"),Boolean)
            End Get
            Set
                Me("FLAG439") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG440() As Boolean
            Get
                Return CType(Me("FLAG440"),Boolean)
            End Get
            Set
                Me("FLAG440") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG441() As Boolean
            Get
                Return CType(Me("FLAG441"),Boolean)
            End Get
            Set
                Me("FLAG441") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG442() As Boolean
            Get
                Return CType(Me("FLAG442"),Boolean)
            End Get
            Set
                Me("FLAG442") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG443() As Boolean
            Get
                Return CType(Me("FLAG443"),Boolean)
            End Get
            Set
                Me("FLAG443") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG444() As Boolean
            Get
                Return CType(Me("FLAG444"),Boolean)
            End Get
            Set
                Me("FLAG444") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG445() As Boolean
            Get
                Return CType(Me("FLAG445"),Boolean)
            End Get
            Set
                Me("FLAG445") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG446() As Boolean
            Get
                Return CType(Me("FLAG446"),Boolean)
            End Get
            Set
                Me("FLAG446") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG447() As Boolean
            Get
                Return CType(Me("FLAG447"),Boolean)
            End Get
            Set
                Me("FLAG447") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG448() As Boolean
            Get
                Return CType(Me("FLAG448"),Boolean)
            End Get
            Set
                Me("FLAG448") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG449() As Boolean
            Get
                Return CType(Me("FLAG449"),Boolean)
            End Get
            Set
                Me("FLAG449") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG450() As Boolean
            Get
                Return CType(Me("FLAG450"),Boolean)
            End Get
            Set
                Me("FLAG450") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG451() As Boolean
            Get
                Return CType(Me("FLAG451"),Boolean)
            End Get
            Set
                Me("FLAG451") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG452() As Boolean
            Get
                Return CType(Me("FLAG452"),Boolean)
            End Get
            Set
                Me("FLAG452") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG453() As Boolean
            Get
                Return CType(Me("FLAG453"),Boolean)
            End Get
            Set
                Me("FLAG453") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG454() As Boolean
            Get
                Return CType(Me("FLAG454"),Boolean)
            End Get
            Set
                Me("FLAG454") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG455() As Boolean
            Get
                Return CType(Me("FLAG455"),Boolean)
            End Get
            Set
                Me("FLAG455") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG456() As Boolean
            Get
                Return CType(Me("FLAG456"),Boolean)
            End Get
            Set
                Me("FLAG456") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG457() As Boolean
            Get
                Return CType(Me("FLAG457"),Boolean)
            End Get
            Set
                Me("FLAG457") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG458() As Boolean
            Get
                Return CType(Me("FLAG458"),Boolean)
            End Get
            Set
                Me("FLAG458") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG459() As Boolean
            Get
                Return CType(Me("FLAG459"),Boolean)
            End Get
            Set
                Me("FLAG459") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG460() As Boolean
            Get
                Return CType(Me("FLAG460"),Boolean)
            End Get
            Set
                Me("FLAG460") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG461() As Boolean
            Get
                Return CType(Me("FLAG461"),Boolean)
            End Get
            Set
                Me("FLAG461") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG462() As Boolean
            Get
                Return CType(Me("FLAG462"),Boolean)
            End Get
            Set
                Me("FLAG462") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG463() As Boolean
            Get
                Return CType(Me("FLAG463"),Boolean)
            End Get
            Set
                Me("FLAG463") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG464() As Boolean
            Get
                Return CType(Me("FLAG464"),Boolean)
            End Get
            Set
                Me("FLAG464") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG465() As Boolean
            Get
                Return CType(Me("FLAG465"),Boolean)
            End Get
            Set
                Me("FLAG465") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG466() As Boolean
            Get
                Return CType(Me("FLAG466"),Boolean)
            End Get
            Set
                Me("FLAG466") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG467() As Boolean
            Get
                Return CType(Me("FLAG467"),Boolean)
            End Get
            Set
                Me("FLAG467") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG468() As Boolean
            Get
                Return CType(Me("FLAG468"),Boolean)
            End Get
            Set
                Me("FLAG468") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG469() As Boolean
            Get
                Return CType(Me("FLAG469"),Boolean)
            End Get
            Set
                Me("FLAG469") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG470() As Boolean
            Get
                Return CType(Me("FLAG470"),Boolean)
            End Get
            Set
                Me("FLAG470") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG471() As Boolean
            Get
                Return CType(Me("FLAG471"),Boolean)
            End Get
            Set
                Me("FLAG471") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG472() As Boolean
            Get
                Return CType(Me("FLAG472"),Boolean)
            End Get
            Set
                Me("FLAG472") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG473() As Boolean
            Get
                Return CType(Me("FLAG473"),Boolean)
            End Get
            Set
                Me("FLAG473") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG474() As Boolean
            Get
                Return CType(Me("FLAG474"),Boolean)
            End Get
            Set
                Me("FLAG474") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG475() As Boolean
            Get
                Return CType(Me("FLAG475"),Boolean)
            End Get
            Set
                Me("FLAG475") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG476() As Boolean
            Get
                Return CType(Me("FLAG476"),Boolean)
            End Get
            Set
                Me("FLAG476") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG477() As Boolean
            Get
                Return CType(Me("FLAG477"),Boolean)
            End Get
            Set
                Me("FLAG477") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG478() As Boolean
            Get
                Return CType(Me("FLAG478"),Boolean)
            End Get
            Set
                Me("FLAG478") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG479() As Boolean
            Get
                Return CType(Me("FLAG479"),Boolean)
            End Get
            Set
                Me("FLAG479") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG480() As Boolean
            Get
                Return CType(Me("FLAG480"),Boolean)
            End Get
            Set
                Me("FLAG480") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG481() As Boolean
            Get
                Return CType(Me("FLAG481"),Boolean)
            End Get
            Set
                Me("FLAG481") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG482() As Boolean
            Get
                Return CType(Me("FLAG482"),Boolean)
            End Get
            Set
                Me("FLAG482") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG483() As Boolean
            Get
                Return CType(Me("FLAG483"),Boolean)
            End Get
            Set
                Me("FLAG483") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG484() As Boolean
            Get
                Return CType(Me("FLAG484"),Boolean)
            End Get
            Set
                Me("FLAG484") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG485() As Boolean
            Get
                Return CType(Me("FLAG485"),Boolean)
            End Get
            Set
                Me("FLAG485") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG486() As Boolean
            Get
                Return CType(Me("FLAG486"),Boolean)
            End Get
            Set
                Me("FLAG486") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG487() As Boolean
            Get
                Return CType(Me("FLAG487"),Boolean)
            End Get
            Set
                Me("FLAG487") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG488() As Boolean
            Get
                Return CType(Me("FLAG488"),Boolean)
            End Get
            Set
                Me("FLAG488") = value
            End Set
        End Property
    End Class
End Namespace
