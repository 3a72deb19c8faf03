' Defines three WCF data contracts that DataContractSerializer maps to XML elements in one shared
' data-contract namespace. Credenciales holds three strings. RespuestaCancelacionCR holds a
' success flag, two error texts, an acknowledgement string and an array of DetalleCancelacionCR,
' each of which pairs a UUID with its own message and response text. Every class keeps values in
' private fields behind DataMember properties whose setters raise PropertyChanged only when the
' stored value changes, and keeps unrecognised XML in ExtensionData so a read-then-write round
' trip does not drop it.
Option Strict On
Option Explicit On


Namespace wsConexionRemota
    
    ''' <summary>
    ''' The DataContract Name and Namespace fix the XML identity independently of the VB class name;
    ''' changing either stops this type from matching the other side's "Credenciales" contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Credenciales", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class Credenciales
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps extension data out of [Serializable]-style formatters;
        ''' DataContractSerializer handles it separately through IExtensibleDataObject.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a [Serializable]-formatter stream that lacks this field still
        ''' deserialize, leaving the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CuentaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        ''' <summary>
        ''' DataContractSerializer fills this with any elements the contract does not declare and
        ''' writes them back on serialization. Browsable(false) hides it from designers and property
        ''' grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name or Order given, the element is called Cuenta and members go out in
        ''' alphabetical order. A reply that omits the element leaves the property Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cuenta() As String
            Get
                Return Me.CuentaField
            End Get
            Set
                ' Strings are compared by reference, not text. Assigning the same instance raises
                ' nothing, but a separately built string with identical text is a different
                ' reference, so the event still fires. Assigning Nothing when already Nothing
                ' raises nothing.
                If (Object.ReferenceEquals(Me.CuentaField, value) <> true) Then
                    Me.CuentaField = value
                    Me.RaisePropertyChanged("Cuenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Same reference comparison as Cuenta, so an equal-text but distinct string still
                ' raises "Password".
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' RaiseEvent with no subscribers does nothing, so setters work whether or not anything is
        ''' bound.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise the event with their own property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply type, matched by the wire name "RespuestaCancelacionCR". It combines an overall
    ''' outcome with one DetalleCancelacionCR per UUID in UUIDS.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RespuestaCancelacionCR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class RespuestaCancelacionCR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Like every field here, it stays Nothing when the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AcuseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErrorDetalladoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErrorGeneralField As String
        
        ''' <summary>
        ''' Being a Boolean, this defaults to False, so a reply missing OperacionExitosa reads as
        ''' unsuccessful.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperacionExitosaField As Boolean
        
        ''' <summary>
        ''' Holds per-UUID details. It is Nothing, not an empty array, when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UUIDSField() As DetalleCancelacionCR
        
        ''' <summary>
        ''' Preserves unknown reply elements, so re-serializing this object keeps them.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Acuse() As String
            Get
                Return Me.AcuseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AcuseField, value) <> true) Then
                    Me.AcuseField = value
                    Me.RaisePropertyChanged("Acuse")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ErrorDetallado() As String
            Get
                Return Me.ErrorDetalladoField
            End Get
            Set
                ' Compared by reference, as with the other string members.
                If (Object.ReferenceEquals(Me.ErrorDetalladoField, value) <> true) Then
                    Me.ErrorDetalladoField = value
                    Me.RaisePropertyChanged("ErrorDetallado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ErrorGeneral() As String
            Get
                Return Me.ErrorGeneralField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErrorGeneralField, value) <> true) Then
                    Me.ErrorGeneralField = value
                    Me.RaisePropertyChanged("ErrorGeneral")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OperacionExitosa() As Boolean
            Get
                Return Me.OperacionExitosaField
            End Get
            Set
                ' The value type is compared with Equals, because a reference check on boxed
                ' Booleans would never match and would raise on every set. Setting True when
                ' already True raises nothing.
                If (Me.OperacionExitosaField.Equals(value) <> true) Then
                    Me.OperacionExitosaField = value
                    Me.RaisePropertyChanged("OperacionExitosa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UUIDS() As DetalleCancelacionCR()
            Get
                Return Me.UUIDSField
            End Get
            Set
                ' The array is compared by reference. Replacing elements inside the current array
                ' raises nothing, while assigning a different array, even one with identical
                ' contents, raises "UUIDS".
                If (Object.ReferenceEquals(Me.UUIDSField, value) <> true) Then
                    Me.UUIDSField = value
                    Me.RaisePropertyChanged("UUIDS")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers to a response are notified per property name, such as "ErrorGeneral" or
        ''' "UUIDS".
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the UUIDS array, matched by the wire name "DetalleCancelacionCR". It stands
    ''' alone, with no link back to its parent response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DetalleCancelacionCR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class DetalleCancelacionCR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Each detail carries its own message text, separate from the response-level ErrorGeneral
        ''' and ErrorDetallado.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeErrorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RespuestaServicioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UUIDField As String
        
        ''' <summary>
        ''' Keeps elements this contract does not declare for the same round trip as the other
        ''' classes.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MensajeError() As String
            Get
                Return Me.MensajeErrorField
            End Get
            Set
                ' Compared by reference, so setting a distinct string with identical text still
                ' raises "MensajeError".
                If (Object.ReferenceEquals(Me.MensajeErrorField, value) <> true) Then
                    Me.MensajeErrorField = value
                    Me.RaisePropertyChanged("MensajeError")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RespuestaServicio() As String
            Get
                Return Me.RespuestaServicioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RespuestaServicioField, value) <> true) Then
                    Me.RespuestaServicioField = value
                    Me.RaisePropertyChanged("RespuestaServicio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element name UUID sorts last, so it is serialized after MensajeError and
        ''' RespuestaServicio.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UUID() As String
            Get
                Return Me.UUIDField
            End Get
            Set
                ' Assigning Nothing to an unset UUID raises no event, since both references are
                ' Nothing.
                If (Object.ReferenceEquals(Me.UUIDField, value) <> true) Then
                    Me.UUIDField = value
                    Me.RaisePropertyChanged("UUID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter calls this only after storing the new value, so handlers reading the
        ''' property see the updated state.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
