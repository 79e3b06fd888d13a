' Defines a WCF data contract that carries login details: credentials, license key, database,
' company and warehouse numbers, and origin information. Every member is optional on the wire.
' Each property setter stores the new value and raises PropertyChanged only when it counts the
' value as different. Integers are compared by value and strings by reference. Unknown elements
' received from a newer contract are kept in ExtensionData so they survive a round trip through
' DataContractSerializer.
Option Strict On
Option Explicit On


Namespace SyreNia
    
    ''' <summary>
    ''' The contract Name and Namespace must match the service's contract for DataContractSerializer
    ''' to map incoming elements onto this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Login", [Namespace]:="http://schemas.datacontract.org/2004/07/APIBravanix"),  _
     System.SerializableAttribute()>  _
    Public Class Login
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization; it only holds unrecognized data-contract members
        ''' captured during DataContractSerializer reads.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField allows binary deserialization of streams that lack this field, leaving it
        ''' at its default: 0 for integers, Nothing for strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArmazemField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContribuinteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatabaseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ID_CompanyField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IP_origemField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LicenseKeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PassField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private origemField As String
        
        ''' <summary>
        ''' Hidden from designers and property grids because it is serializer bookkeeping, not user
        ''' data.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false),  _
         Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name argument the wire element uses the property name exactly, so renaming a
        ''' property changes the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Armazem() As Integer
            Get
                Return Me.ArmazemField
            End Get
            Set
                ' Integers compare by value. Setting Armazem from 5 to 5 raises no event; setting
                ' it from 5 to 6 raises "Armazem".
                If (Me.ArmazemField.Equals(value) <> true) Then
                    Me.ArmazemField = value
                    Me.RaisePropertyChanged("Armazem")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Contribuinte() As String
            Get
                Return Me.ContribuinteField
            End Get
            Set
                ' Strings compare by reference, not by content. A different string instance with
                ' the same text still raises the event, while Nothing to Nothing does not.
                If (Object.ReferenceEquals(Me.ContribuinteField, value) <> true) Then
                    Me.ContribuinteField = value
                    Me.RaisePropertyChanged("Contribuinte")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Database() As String
            Get
                Return Me.DatabaseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DatabaseField, value) <> true) Then
                    Me.DatabaseField = value
                    Me.RaisePropertyChanged("Database")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID_Company() As Integer
            Get
                Return Me.ID_CompanyField
            End Get
            Set
                If (Me.ID_CompanyField.Equals(value) <> true) Then
                    Me.ID_CompanyField = value
                    Me.RaisePropertyChanged("ID_Company")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IP_origem() As String
            Get
                Return Me.IP_origemField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IP_origemField, value) <> true) Then
                    Me.IP_origemField = value
                    Me.RaisePropertyChanged("IP_origem")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LicenseKey() As String
            Get
                Return Me.LicenseKeyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LicenseKeyField, value) <> true) Then
                    Me.LicenseKeyField = value
                    Me.RaisePropertyChanged("LicenseKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Pass() As String
            Get
                Return Me.PassField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PassField, value) <> true) Then
                    Me.PassField = value
                    Me.RaisePropertyChanged("Pass")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property User() As String
            Get
                Return Me.UserField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
                    Me.UserField = value
                    Me.RaisePropertyChanged("User")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property origem() As String
            Get
                Return Me.origemField
            End Get
            Set
                If (Object.ReferenceEquals(Me.origemField, value) <> true) Then
                    Me.origemField = value
                    Me.RaisePropertyChanged("origem")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the property's own name as a string, so listeners must match these
        ''' literal names.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this
        ''' unconditionally.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
