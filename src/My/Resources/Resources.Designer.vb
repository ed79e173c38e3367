Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Airport_Ground_Power.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property AirportSpecificInput() As String
            Get
                Return ResourceManager.GetString("AirportSpecificInput", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AltSysEF() As String
            Get
                Return ResourceManager.GetString("AltSysEF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property APUEF() As String
            Get
                Return ResourceManager.GetString("APUEF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CapCentral() As String
            Get
                Return ResourceManager.GetString("CapCentral", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CapPOU() As String
            Get
                Return ResourceManager.GetString("CapPOU", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralBoilerPower() As String
            Get
                Return ResourceManager.GetString("CentralBoilerPower", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralPower() As String
            Get
                Return ResourceManager.GetString("CentralPower", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaintCost() As String
            Get
                Return ResourceManager.GetString("MaintCost", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Operations() As String
            Get
                Return ResourceManager.GetString("Operations", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property POUPower() As String
            Get
                Return ResourceManager.GetString("POUPower", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StudyData() As String
            Get
                Return ResourceManager.GetString("StudyData", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Users_Guide_for_TEECAAS() As String
            Get
                Return ResourceManager.GetString("Users_Guide_for_TEECAAS", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
