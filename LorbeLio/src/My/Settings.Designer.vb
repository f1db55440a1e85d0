Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        '''<summary>
        '''  Gets or sets the FLAG489 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG489() As Boolean
            Get
                Return CType(Me("FLAG489"),Boolean)
            End Get
            Set
                Me("FLAG489") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG490 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG490() As Boolean
            Get
                Return CType(Me("FLAG490"),Boolean)
            End Get
            Set
                Me("FLAG490") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG491 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG491() As Boolean
            Get
                Return CType(Me("FLAG491"),Boolean)
            End Get
            Set
                Me("FLAG491") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG492 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG492() As Boolean
            Get
                Return CType(Me("FLAG492"),Boolean)
            End Get
            Set
                Me("FLAG492") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG493 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG493() As Boolean
            Get
                Return CType(Me("FLAG493"),Boolean)
            End Get
            Set
                Me("FLAG493") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG494 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG494() As Boolean
            Get
                Return CType(Me("FLAG494"),Boolean)
            End Get
            Set
                Me("FLAG494") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG495 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG495() As Boolean
            Get
                Return CType(Me("FLAG495"),Boolean)
            End Get
            Set
                Me("FLAG495") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG496 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG496() As Boolean
            Get
                Return CType(Me("FLAG496"),Boolean)
            End Get
            Set
                Me("FLAG496") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG497 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG497() As Boolean
            Get
                Return CType(Me("FLAG497"),Boolean)
            End Get
            Set
                Me("FLAG497") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG498 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG498() As Boolean
            Get
                Return CType(Me("FLAG498"),Boolean)
            End Get
            Set
                Me("FLAG498") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG499 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG499() As Boolean
            Get
                Return CType(Me("FLAG499"),Boolean)
            End Get
            Set
                Me("FLAG499") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG500 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG500() As Boolean
            Get
                Return CType(Me("FLAG500"),Boolean)
            End Get
            Set
                Me("FLAG500") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG501 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG501() As Boolean
            Get
                Return CType(Me("FLAG501"),Boolean)
            End Get
            Set
                Me("FLAG501") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG502 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG502() As Boolean
            Get
                Return CType(Me("FLAG502"),Boolean)
            End Get
            Set
                Me("FLAG502") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG503 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG503() As Boolean
            Get
                Return CType(Me("FLAG503"),Boolean)
            End Get
            Set
                Me("FLAG503") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG504 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG504() As Boolean
            Get
                Return CType(Me("FLAG504"),Boolean)
            End Get
            Set
                Me("FLAG504") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG505 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG505() As Boolean
            Get
                Return CType(Me("FLAG505"),Boolean)
            End Get
            Set
                Me("FLAG505") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG506 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG506() As Boolean
            Get
                Return CType(Me("FLAG506"),Boolean)
            End Get
            Set
                Me("FLAG506") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG507 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG507() As Boolean
            Get
                Return CType(Me("FLAG507"),Boolean)
            End Get
            Set
                Me("FLAG507") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG508 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG508() As Boolean
            Get
                Return CType(Me("FLAG508"),Boolean)
            End Get
            Set
                Me("FLAG508") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG509 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG509() As Boolean
            Get
                Return CType(Me("FLAG509"),Boolean)
            End Get
            Set
                Me("FLAG509") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG510 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG510() As Boolean
            Get
                Return CType(Me("FLAG510"),Boolean)
            End Get
            Set
                Me("FLAG510") = value
            End Set
        End Property
        
        '''<summary>
        '''  Gets or sets the FLAG511 setting value.
        '''</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG511() As Boolean
            Get
                Return CType(Me("FLAG511"),Boolean)
            End Get
            Set
                Me("FLAG511") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
