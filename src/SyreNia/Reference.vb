Namespace SyreNia
    
    ''' <summary>
    ''' Data contract for the result that MakeLogin returns. The Name and Namespace in the
    ''' attribute, not the class name, are what DataContractSerializer matches on the wire. Renaming
    ''' the class is harmless, but editing those two values stops it from reading the service's
    ''' replies.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="LogStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/APIGestplus")>  _
    Public Class LogStatus
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members that arrive in a reply but that this class does not declare, so they can
        ''' be written back unchanged. It is marked NonSerialized, so binary serialization through
        ''' the Serializable attribute skips it and loses those members.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field and
        ''' leave it Nothing instead of throwing. DataMember on the property, not this attribute, is
        ''' what governs the WCF message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatabaseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Error_CodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Error_MessageField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ID_CompanyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ID_UserField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Password_DBField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private User_DBField As String
        
        ''' <summary>
        ''' IExtensibleDataObject hook. DataContractSerializer fills it on read and emits its
        ''' contents on write, so a LogStatus echoed back to the service keeps any members the
        ''' service added. Its setter stores the value with no change check and raises no
        ''' PropertyChanged.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember has no Name or Order, so the element name is exactly "Database". Members are
        ''' sorted alphabetically by default, so adding or renaming a member can change element
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Database() As String
            Get
                Return Me.DatabaseField
            End Get
            Set
                ' Compares references, not text. Assigning a different String instance holding the
                ' same characters still counts as a change and raises the event. Assigning Nothing
                ' when the field is already Nothing raises nothing.
                If (Object.ReferenceEquals(Me.DatabaseField, value) <> true) Then
                    Me.DatabaseField = value
                    ' Raised after the store, so a handler reading Database sees the new value.
                    ' Deserialization goes through this setter too, but objects the serializer
                    ' builds have no handlers attached yet.
                    Me.RaisePropertyChanged("Database")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as free text with no parsing or range check. Code that reads it decides what an
        ''' empty or Nothing value means.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Error_Code() As String
            Get
                Return Me.Error_CodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Error_CodeField, value) <> true) Then
                    Me.Error_CodeField = value
                    Me.RaisePropertyChanged("Error_Code")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Error_Message() As String
            Get
                Return Me.Error_MessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Error_MessageField, value) <> true) Then
                    Me.Error_MessageField = value
                    Me.RaisePropertyChanged("Error_Message")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID_Company() As String
            Get
                Return Me.ID_CompanyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ID_CompanyField, value) <> true) Then
                    Me.ID_CompanyField = value
                    Me.RaisePropertyChanged("ID_Company")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID_User() As String
            Get
                Return Me.ID_UserField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ID_UserField, value) <> true) Then
                    Me.ID_UserField = value
                    Me.RaisePropertyChanged("ID_User")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IP() As String
            Get
                Return Me.IPField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IPField, value) <> true) Then
                    Me.IPField = value
                    Me.RaisePropertyChanged("IP")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Another plain string member following the same reference-compare setter pattern. Its
        ''' value goes into the serialized message as is, with no transformation in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password_DB() As String
            Get
                Return Me.Password_DBField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Password_DBField, value) <> true) Then
                    Me.Password_DBField = value
                    Me.RaisePropertyChanged("Password_DB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property User_DB() As String
            Get
                Return Me.User_DBField
            End Get
            Set
                If (Object.ReferenceEquals(Me.User_DBField, value) <> true) Then
                    Me.User_DBField = value
                    Me.RaisePropertyChanged("User_DB")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged so bindings can track the data members. The setters
        ''' are its only raisers, and only when their check finds a difference.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB RaiseEvent does nothing when no handler is attached, so calling this with no
        ''' subscribers is harmless. Protected, so a derived class can raise the event for its own
        ''' members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract returned by getVersion and, as an array, by getVersionConfig. It carries two
    ''' strings and the same change-notification and extension-data plumbing as LogStatus.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GestVersion", [Namespace]:="http://schemas.datacontract.org/2004/07/APIGestplus")>  _
    Public Class GestVersion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stored and returned exactly as received. No URI parsing or validation happens here, so
        ''' consumers must handle Nothing or malformed text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DownloadAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionField As String
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DownloadAddress() As String
            Get
                Return Me.DownloadAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DownloadAddressField, value) <> true) Then
                    Me.DownloadAddressField = value
                    Me.RaisePropertyChanged("DownloadAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set
                ' Same reference comparison as the other string setters. "1.0" built at run time
                ' and a stored "1.0" from another instance still raise PropertyChanged.
                If (Object.ReferenceEquals(Me.VersionField, value) <> true) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("Version")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract sent to the service in the array passed to getVersionConfig. It mixes String
    ''' and Integer members. Its wire name and namespace must match the service's type exactly.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ClsConfigs", [Namespace]:="http://schemas.datacontract.org/2004/07/APIGestplus")>  _
    Public Class ClsConfigs
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContribuinteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescricaoField As String
        
        ''' <summary>
        ''' A value type, so an element missing from the message leaves it at 0. A reader cannot
        ''' tell "sent as 0" from "not sent".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ID_ConfigField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Local_DBField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Local_IPField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Contribuinte() As String
            Get
                Return Me.ContribuinteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ContribuinteField, value) <> true) Then
                    Me.ContribuinteField = value
                    Me.RaisePropertyChanged("Contribuinte")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descricao() As String
            Get
                Return Me.DescricaoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescricaoField, value) <> true) Then
                    Me.DescricaoField = value
                    Me.RaisePropertyChanged("Descricao")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                ' Integer.Equals compares values. Setting ID to 5 when it is already 5 raises
                ' nothing, while changing it from 5 to 6 stores 6 and then raises "ID".
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID_Config() As Integer
            Get
                Return Me.ID_ConfigField
            End Get
            Set
                If (Me.ID_ConfigField.Equals(value) <> true) Then
                    Me.ID_ConfigField = value
                    Me.RaisePropertyChanged("ID_Config")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Local_DB() As String
            Get
                Return Me.Local_DBField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Local_DBField, value) <> true) Then
                    Me.Local_DBField = value
                    Me.RaisePropertyChanged("Local_DB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Local_IP() As String
            Get
                Return Me.Local_IPField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Local_IPField, value) <> true) Then
                    Me.Local_IPField = value
                    Me.RaisePropertyChanged("Local_IP")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The wire element is named "Type" after the property. It stays an Integer with no
        ''' enumeration behind it in this class, so any value in the Integer range is accepted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Integer
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract returned by GetLicDraleLinInfo. Its contract name spells "Dralelin" with a
    ''' lowercase l, unlike EstadoLicencaDraleLin below. Each spelling must stay as it is to match
    ''' its service type.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacoesLicencaDralelin", [Namespace]:="http://schemas.datacontract.org/2004/07/APIGestplus")>  _
    Public Class InformacoesLicencaDralelin
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Error_CodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Error_MessageField As String
        
        ''' <summary>
        ''' The lowercase name becomes the element name as written. DataContractSerializer matches
        ''' names case-sensitively, so changing the casing stops the value from being read.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private databasenameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private id_clienteField As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Error_Code() As String
            Get
                Return Me.Error_CodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Error_CodeField, value) <> true) Then
                    Me.Error_CodeField = value
                    Me.RaisePropertyChanged("Error_Code")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Error_Message() As String
            Get
                Return Me.Error_MessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Error_MessageField, value) <> true) Then
                    Me.Error_MessageField = value
                    Me.RaisePropertyChanged("Error_Message")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same reference-compare setter as the other strings. The event name passed is
        ''' the lowercase "databasename", so bindings must use that exact casing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property databasename() As String
            Get
                Return Me.databasenameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.databasenameField, value) <> true) Then
                    Me.databasenameField = value
                    Me.RaisePropertyChanged("databasename")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id_cliente() As Integer
            Get
                Return Me.id_clienteField
            End Get
            Set
                ' Value comparison on Integer, so repeated assignments of the same number are
                ' silent.
                If (Me.id_clienteField.Equals(value) <> true) Then
                    Me.id_clienteField = value
                    Me.RaisePropertyChanged("id_cliente")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract returned by GetEstadoLicencaDraleLin, pairing an integer state with the error
    ''' code and message strings. Like the others, it keeps unknown members in ExtensionData for
    ''' round-tripping.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EstadoLicencaDraleLin", [Namespace]:="http://schemas.datacontract.org/2004/07/APIGestplus")>  _
    Public Class EstadoLicencaDraleLin
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Error_CodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Error_MessageField As String
        
        ''' <summary>
        ''' Defaults to 0 when the reply omits it. This class assigns no meaning to any particular
        ''' number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private estado_licencaField As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of the Error_Code on LogStatus and InformacoesLicencaDralelin. Each class
        ''' keeps its own field and raises its own PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Error_Code() As String
            Get
                Return Me.Error_CodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Error_CodeField, value) <> true) Then
                    Me.Error_CodeField = value
                    Me.RaisePropertyChanged("Error_Code")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Error_Message() As String
            Get
                Return Me.Error_MessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Error_MessageField, value) <> true) Then
                    Me.Error_MessageField = value
                    Me.RaisePropertyChanged("Error_Message")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property estado_licenca() As Integer
            Get
                Return Me.estado_licencaField
            End Get
            Set
                If (Me.estado_licencaField.Equals(value) <> true) Then
                    Me.estado_licencaField = value
                    Me.RaisePropertyChanged("estado_licenca")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF proxy for the IGestService contract. ClientBase builds and opens the channel from
    ''' configuration or from the binding passed in. Every method forwards synchronously and blocks
    ''' until the reply arrives, so a call on a UI thread stalls the UI. Communication, fault and
    ''' timeout exceptions reach the caller unchanged, and a faulted instance should be aborted and
    ''' replaced rather than reused.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class GestServiceClient
        Inherits System.ServiceModel.ClientBase(Of LanroLio.SyreNia.IGestService)
        Implements LanroLio.SyreNia.IGestService
        
        ''' <summary>
        ''' Uses the endpoint in the application configuration whose contract is IGestService.
        ''' Creating the channel throws when there is no such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint by its name attribute, for configurations that declare
        ''' more than one endpoint for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named configuration but replaces its address with
        ''' this string, which must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the caller supplies an EndpointAddress object, which
        ''' can also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code, so no configuration file entry is needed. The
        ''' binding must be compatible with the service.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Sends the Login object and returns the deserialized LogStatus. Base.Channel creates and
        ''' opens the channel on first use, so the first call also pays the connection cost.
        ''' </summary>
        Public Function MakeLogin(ByVal Log As LanroLio.SyreNia.Login) As LanroLio.SyreNia.LogStatus Implements LanroLio.SyreNia.IGestService.MakeLogin
            Return MyBase.Channel.MakeLogin(Log)
        End Function
        
        ''' <summary>
        ''' Returns the service's reply as one string. No parsing happens here, so callers interpret
        ''' its format.
        ''' </summary>
        Public Function Get_Permissoes() As String Implements LanroLio.SyreNia.IGestService.Get_Permissoes
            Return MyBase.Channel.Get_Permissoes
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one GestVersion, which may be Nothing if the reply
        ''' carries no object.
        ''' </summary>
        Public Function getVersion() As LanroLio.SyreNia.GestVersion Implements LanroLio.SyreNia.IGestService.getVersion
            Return MyBase.Channel.getVersion
        End Function
        
        ''' <summary>
        ''' Serializes the whole ClsConfigs array into one request and returns a GestVersion array.
        ''' Nothing here ties the position of a result to the position of an input.
        ''' </summary>
        Public Function getVersionConfig(ByVal lstConfigs() As LanroLio.SyreNia.ClsConfigs) As LanroLio.SyreNia.GestVersion() Implements LanroLio.SyreNia.IGestService.getVersionConfig
            Return MyBase.Channel.getVersionConfig(lstConfigs)
        End Function
        
        ''' <summary>
        ''' Passes the Integer through and returns the Integer reply as is. No range check on
        ''' id_cliente happens in the proxy.
        ''' </summary>
        Public Function Get_Modalidade(ByVal id_cliente As Integer) As Integer Implements LanroLio.SyreNia.IGestService.Get_Modalidade
            Return MyBase.Channel.Get_Modalidade(id_cliente)
        End Function
        
        ''' <summary>
        ''' String in, string out, forwarded unchanged. Validation of Link, if any, is left to the
        ''' service.
        ''' </summary>
        Public Function ProcessOld_Config(ByVal Link As String) As String Implements LanroLio.SyreNia.IGestService.ProcessOld_Config
            Return MyBase.Channel.ProcessOld_Config(Link)
        End Function
        
        ''' <summary>
        ''' Forwards the licence string and returns the InformacoesLicencaDralelin from the reply.
        ''' Callers should check its Error_Code and Error_Message before using databasename or
        ''' id_cliente.
        ''' </summary>
        Public Function GetLicDraleLinInfo(ByVal licenca As String) As LanroLio.SyreNia.InformacoesLicencaDralelin Implements LanroLio.SyreNia.IGestService.GetLicDraleLinInfo
            Return MyBase.Channel.GetLicDraleLinInfo(licenca)
        End Function
        
        ''' <summary>
        ''' Sends id_cliente and licenca in that parameter order, which the contract defines.
        ''' Returns the service's EstadoLicencaDraleLin without inspecting estado_licenca.
        ''' </summary>
        Public Function GetEstadoLicencaDraleLin(ByVal id_cliente As Integer, ByVal licenca As String) As LanroLio.SyreNia.EstadoLicencaDraleLin Implements LanroLio.SyreNia.IGestService.GetEstadoLicencaDraleLin
            Return MyBase.Channel.GetEstadoLicencaDraleLin(id_cliente, licenca)
        End Function
    End Class
End Namespace
