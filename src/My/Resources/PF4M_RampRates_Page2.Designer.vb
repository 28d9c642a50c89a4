Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class PF4M_RampRates_Page2
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New()
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PF4MStartupWizard.PF4M_RampRates_Page2", GetType(PF4M_RampRates_Page2).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The acceleration time with the S-curve added.
        '''</summary>
        Friend Shared ReadOnly Property ActualAccelTime() As String
            Get
                Return ResourceManager.GetString("ActualAccelTime", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The deceleration time with the S-curve added.
        '''</summary>
        Friend Shared ReadOnly Property ActualDecelTime() As String
            Get
                Return ResourceManager.GetString("ActualDecelTime", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Seconds, with one decimal place after the {0}.
        '''</summary>
        Friend Shared ReadOnly Property LegalValues() As String
            Get
                Return ResourceManager.GetString("LegalValues", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The value of {0} was too high and will be changed to {1}..
        '''</summary>
        Friend Shared ReadOnly Property NewMaxChange() As String
            Get
                Return ResourceManager.GetString("NewMaxChange", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The value of {0} was too low and will be changed to {1}..
        '''</summary>
        Friend Shared ReadOnly Property NewMinChange() As String
            Get
                Return ResourceManager.GetString("NewMinChange", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
