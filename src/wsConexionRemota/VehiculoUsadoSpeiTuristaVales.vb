' Defines five data-contract classes whose instances are filled in by the program and read or
' written by DataContractSerializer: a used-vehicle record, a beneficiary, an ordering party,
' transit details and a voucher concept. Each class keeps its values in private optional fields
' and exposes them through DataMember properties. Each also keeps incoming elements it does not
' recognise in ExtensionData, so they are written back out on the next serialization. Every data
' setter stores a value and raises PropertyChanged only when its own equality test says the value
' changed. The classes share no state and need no call order: construct, set properties in any
' order, then serialize. Option Strict Off lets this file use implicit narrowing conversions and
' late binding.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace wsConexionRemota
    
    ''' <summary>
    ''' The explicit Name and Namespace fix the wire type name, so renaming the VB class does not
    ''' change the XML, but both strings must match the other party's contract exactly. No
    ''' DataMember sets an Order, so DataContractSerializer writes members in ordinal alphabetical
    ''' order of their names. Renaming a property changes both its element name and possibly its
    ''' position. Serializable only matters to formatters; DataContractSerializer follows the
    ''' DataContract and DataMember attributes instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="renovacionysustitucionvehiculosDecretoSustitVehicularVehiculoUsadoEnajenadoPermAlFabR"& _ 
        "", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
    Public Class renovacionysustitucionvehiculosDecretoSustitVehicularVehiculoUsadoEnajenadoPermAlFabR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This holds elements found during deserialization that match no DataMember, so they can
        ''' be re-emitted unchanged. NonSerialized keeps it out of formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter that honours versioning read a stream lacking this field,
        ''' leaving it Nothing. The DataMember on the property does not set IsRequired, so a missing
        ''' XML element also just leaves the default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AduanaField As String
        
        ''' <summary>
        ''' As a plain Integer this cannot tell "not supplied" from zero. An instance whose Año was
        ''' never set is serialized with 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AñoField As Integer
        
        ''' <summary>
        ''' It defaults to Date.MinValue when never assigned, and that value is what gets
        ''' serialized. A consumer cannot tell it apart from a deliberately supplied minimum date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaRegulVehField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FoliofiscalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MarcaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModeloField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NIVField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumFolAvisointField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumFolTarjCirField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumMotorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumPedImField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumPlacasField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumSerieField As String
        
        ''' <summary>
        ''' It defaults to 0 and has no nullable form, so an unset price and a zero price serialize
        ''' identically.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrecioVehUsadoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoVehField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipooClaseField As String
        
        ''' <summary>
        ''' The constructor only runs Object's. DataContractSerializer does not call it when
        ''' deserializing, so any initialisation added here would apply only to instances the
        ''' program creates itself.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' This has no change check and raises no event, unlike the data properties. The serializer
        ''' reaches it through IExtensibleDataObject, which is why the uncalled-code analysis
        ''' warning is suppressed.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Aduana() As String
            Get
                Return Me.AduanaField
            End Get
            Set
                ' The test compares string references, not text. If the field holds "ABC" and a
                ' different String instance also containing "ABC" is assigned, the field is
                ' replaced and the event fires. Assigning Nothing when the field is already
                ' Nothing fires nothing.
                If Not Object.ReferenceEquals(Me.AduanaField, value) Then
                    Me.AduanaField = value
                    Me.RaisePropertyChanged("Aduana")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Año() As Integer
            Get
                Return Me.AñoField
            End Get
            Set
                ' Integer.Equals compares values. Setting Año to 5 twice in a row raises
                ' PropertyChanged once.
                If Not Me.AñoField.Equals(value) Then
                    Me.AñoField = value
                    Me.RaisePropertyChanged("Año")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaRegulVeh() As Date
            Get
                Return Me.FechaRegulVehField
            End Get
            Set
                ' Date.Equals compares only ticks and ignores Kind. A value with the same ticks
                ' but a different Kind counts as unchanged, so the field keeps its old Kind. That
                ' Kind decides how the serializer writes the time zone.
                If Not Me.FechaRegulVehField.Equals(value) Then
                    Me.FechaRegulVehField = value
                    Me.RaisePropertyChanged("FechaRegulVeh")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Foliofiscal() As String
            Get
                Return Me.FoliofiscalField
            End Get
            Set
                ' No format or length check is made here. Any string, including an empty one, is
                ' accepted and later serialized as is.
                If Not Object.ReferenceEquals(Me.FoliofiscalField, value) Then
                    Me.FoliofiscalField = value
                    Me.RaisePropertyChanged("Foliofiscal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Marca() As String
            Get
                Return Me.MarcaField
            End Get
            Set
                ' Nothing and an empty string are different references. Switching between them
                ' updates the field and raises the event. The two also serialize differently: a
                ' nil element versus an empty one.
                If Not Object.ReferenceEquals(Me.MarcaField, value) Then
                    Me.MarcaField = value
                    Me.RaisePropertyChanged("Marca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Modelo() As String
            Get
                Return Me.ModeloField
            End Get
            Set
                ' Like every string setter in this file, this stores the caller's reference
                ' without trimming or copying.
                If Not Object.ReferenceEquals(Me.ModeloField, value) Then
                    Me.ModeloField = value
                    Me.RaisePropertyChanged("Modelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NIV() As String
            Get
                Return Me.NIVField
            End Get
            Set
                ' No validation is applied to this identifier. It is stored and serialized exactly
                ' as given.
                If Not Object.ReferenceEquals(Me.NIVField, value) Then
                    Me.NIVField = value
                    Me.RaisePropertyChanged("NIV")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumFolAvisoint() As String
            Get
                Return Me.NumFolAvisointField
            End Get
            Set
                ' The event carries the property name as a literal string. Renaming the property
                ' without renaming this literal leaves listeners matching the old name.
                If Not Object.ReferenceEquals(Me.NumFolAvisointField, value) Then
                    Me.NumFolAvisointField = value
                    Me.RaisePropertyChanged("NumFolAvisoint")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumFolTarjCir() As String
            Get
                Return Me.NumFolTarjCirField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NumFolTarjCirField, value) Then
                    Me.NumFolTarjCirField = value
                    Me.RaisePropertyChanged("NumFolTarjCir")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumMotor() As String
            Get
                Return Me.NumMotorField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NumMotorField, value) Then
                    Me.NumMotorField = value
                    Me.RaisePropertyChanged("NumMotor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumPedIm() As String
            Get
                Return Me.NumPedImField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NumPedImField, value) Then
                    Me.NumPedImField = value
                    Me.RaisePropertyChanged("NumPedIm")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumPlacas() As String
            Get
                Return Me.NumPlacasField
            End Get
            Set
                ' Equal text held in a new String instance still counts as a change here.
                ' Listeners may therefore see an event even when the displayed value looks the
                ' same.
                If Not Object.ReferenceEquals(Me.NumPlacasField, value) Then
                    Me.NumPlacasField = value
                    Me.RaisePropertyChanged("NumPlacas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumSerie() As String
            Get
                Return Me.NumSerieField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NumSerieField, value) Then
                    Me.NumSerieField = value
                    Me.RaisePropertyChanged("NumSerie")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrecioVehUsado() As Decimal
            Get
                Return Me.PrecioVehUsadoField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. If the field holds 100.0 and
                ' 100.00 is assigned, nothing changes and no event fires. The field keeps 100.0,
                ' so the serialized text stays "100.0".
                If Not Me.PrecioVehUsadoField.Equals(value) Then
                    Me.PrecioVehUsadoField = value
                    Me.RaisePropertyChanged("PrecioVehUsado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoVeh() As String
            Get
                Return Me.TipoVehField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.TipoVehField, value) Then
                    Me.TipoVehField = value
                    Me.RaisePropertyChanged("TipoVeh")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipooClase() As String
            Get
                Return Me.TipooClaseField
            End Get
            Set
                ' Uses the same reference test as the other string setters, so a changed instance
                ' with identical text still raises the event.
                If Not Object.ReferenceEquals(Me.TipooClaseField, value) Then
                    Me.TipooClaseField = value
                    Me.RaisePropertyChanged("TipooClase")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each instance has its own event. A handler attached to one record hears only that
        ''' record's setters, never another instance or another class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Handlers run synchronously inside
        ''' the setter after the field has been assigned. An exception from a handler therefore
        ''' leaves the new value stored and propagates out of the property assignment. Being
        ''' Protected, it can also be called by derived classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Nodo condiciónal para la información detallada del beneficiario.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BeneficiarioR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
    Public Class BeneficiarioR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unknown incoming elements for this contract are kept here and written back on
        ''' serialization. The field is excluded from formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BancoReceptorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConceptoField As String
        
        ''' <summary>
        ''' The account is held as a Decimal, so leading zeros cannot survive. Assigning the number
        ''' parsed from "0012" stores 12, and 12 is what gets serialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CuentaField As Decimal
        
        ''' <summary>
        ''' Being nullable, this is the one member in the class that can tell "not supplied" from
        ''' zero. Nothing is written as a nil element rather than omitted, because the DataMember
        ''' does not turn off EmitDefaultValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IVAField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' A plain Decimal defaulting to 0. No sign or range check is made, so negative amounts are
        ''' stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MontoPagoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        ''' <summary>
        ''' Typed as Decimal, so fractional values such as 1.5 are accepted and serialized. Nothing
        ''' here restricts it to whole numbers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoCuentaField As Decimal
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BancoReceptor() As String
            Get
                Return Me.BancoReceptorField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.BancoReceptorField, value) Then
                    Me.BancoReceptorField = value
                    Me.RaisePropertyChanged("BancoReceptor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Concepto() As String
            Get
                Return Me.ConceptoField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.ConceptoField, value) Then
                    Me.ConceptoField = value
                    Me.RaisePropertyChanged("Concepto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cuenta() As Decimal
            Get
                Return Me.CuentaField
            End Get
            Set
                ' The value comparison means 12 and 12.0 count as equal. Reassigning one after the
                ' other raises no event and keeps the first scale.
                If Not Me.CuentaField.Equals(value) Then
                    Me.CuentaField = value
                    Me.RaisePropertyChanged("Cuenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IVA() As System.Nullable(Of Decimal)
            Get
                Return Me.IVAField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal. Nothing to 0 counts as a
                ' change and fires the event, while 16.0 to 16.00 does not. The stored scale stays
                ' whichever was set first.
                If Not Me.IVAField.Equals(value) Then
                    Me.IVAField = value
                    Me.RaisePropertyChanged("IVA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MontoPago() As Decimal
            Get
                Return Me.MontoPagoField
            End Get
            Set
                ' As with the other Decimal members, equal values with different scale neither
                ' replace the field nor notify listeners.
                If Not Me.MontoPagoField.Equals(value) Then
                    Me.MontoPagoField = value
                    Me.RaisePropertyChanged("MontoPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NombreField, value) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                ' The text is stored without upper-casing or trimming. " abc" and "ABC" are
                ' different values here and serialize differently.
                If Not Object.ReferenceEquals(Me.RFCField, value) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoCuenta() As Decimal
            Get
                Return Me.TipoCuentaField
            End Get
            Set
                ' Equals compares numerically, so 1 and 1.0 are treated as the same type code and
                ' the original representation is kept.
                If Not Me.TipoCuentaField.Equals(value) Then
                    Me.TipoCuentaField = value
                    Me.RaisePropertyChanged("TipoCuenta")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is the same pattern as the other classes' helper, but a separate copy: this class's
        ''' event is raised only through its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Nodo condiciónal para la información detallada del ordenante.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="OrdenanteR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
    Public Class OrdenanteR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds incoming elements this contract does not define, so they survive
        ''' deserialize-then-serialize. It is skipped by formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BancoEmisorField As String
        
        ''' <summary>
        ''' As in the beneficiary class, an account in Decimal form loses leading zeros: a value
        ''' parsed from "0034" serializes as 34.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CuentaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoCuentaField As Decimal
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BancoEmisor() As String
            Get
                Return Me.BancoEmisorField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.BancoEmisorField, value) Then
                    Me.BancoEmisorField = value
                    Me.RaisePropertyChanged("BancoEmisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cuenta() As Decimal
            Get
                Return Me.CuentaField
            End Get
            Set
                ' Value equality on Decimal means reassigning 34.0 after 34 is ignored. The field
                ' keeps 34 and no event fires.
                If Not Me.CuentaField.Equals(value) Then
                    Me.CuentaField = value
                    Me.RaisePropertyChanged("Cuenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NombreField, value) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                ' A reference test again: equal RFC text in a new String instance replaces the
                ' field and raises the event.
                If Not Object.ReferenceEquals(Me.RFCField, value) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoCuenta() As Decimal
            Get
                Return Me.TipoCuentaField
            End Get
            Set
                ' No range or whole-number check; whatever Decimal is given is stored once it
                ' compares unequal to the current value.
                If Not Me.TipoCuentaField.Equals(value) Then
                    Me.TipoCuentaField = value
                    Me.RaisePropertyChanged("TipoCuenta")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every data member of this contract is a String. Each setter therefore uses the reference
    ''' test, no member has a numeric default, and unset members are Nothing and serialize as nil
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatoTransitoR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
    Public Class DatoTransitoR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps unrecognised incoming elements for this contract so they are written back
        ''' unchanged. It is excluded from formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmpresaTransporteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTransporteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NacionalidadField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ViaField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EmpresaTransporte() As String
            Get
                Return Me.EmpresaTransporteField
            End Get
            Set
                ' Stores the caller's string as given. Equal text in a different instance still
                ' counts as a change.
                If Not Object.ReferenceEquals(Me.EmpresaTransporteField, value) Then
                    Me.EmpresaTransporteField = value
                    Me.RaisePropertyChanged("EmpresaTransporte")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTransporte() As String
            Get
                Return Me.IdTransporteField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.IdTransporteField, value) Then
                    Me.IdTransporteField = value
                    Me.RaisePropertyChanged("IdTransporte")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nacionalidad() As String
            Get
                Return Me.NacionalidadField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NacionalidadField, value) Then
                    Me.NacionalidadField = value
                    Me.RaisePropertyChanged("Nacionalidad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroId() As String
            Get
                Return Me.NumeroIdField
            End Get
            Set
                ' No format check is made on this value; empty and Nothing are both accepted and
                ' are treated as different from each other.
                If Not Object.ReferenceEquals(Me.NumeroIdField, value) Then
                    Me.NumeroIdField = value
                    Me.RaisePropertyChanged("NumeroId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoId() As String
            Get
                Return Me.TipoIdField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.TipoIdField, value) Then
                    Me.TipoIdField = value
                    Me.RaisePropertyChanged("TipoId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Via() As String
            Get
                Return Me.ViaField
            End Get
            Set
                ' The property name passed to the event must stay in step with the property's own
                ' name for bound listeners to update.
                If Not Object.ReferenceEquals(Me.ViaField, value) Then
                    Me.ViaField = value
                    Me.RaisePropertyChanged("Via")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This contract mixes string members with one Date and one Decimal. Unset non-string members
    ''' therefore serialize as Date.MinValue and 0 rather than as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConceptoValesR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
    Public Class ConceptoValesR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Collects elements this contract does not define during deserialization and re-emits them
        ''' on serialization. It is not part of formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurpField As String
        
        ''' <summary>
        ''' As a non-nullable Date it cannot be left absent: a never-set instance sends
        ''' Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdentificadorField As String
        
        ''' <summary>
        ''' Defaults to 0, and an unset amount cannot be told apart from a zero amount on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumSeguridadSocialField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RfcField As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Curp() As String
            Get
                Return Me.CurpField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.CurpField, value) Then
                    Me.CurpField = value
                    Me.RaisePropertyChanged("Curp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fecha() As Date
            Get
                Return Me.FechaField
            End Get
            Set
                ' Date.Equals ignores Kind. Assigning the same ticks with a different Kind is
                ' treated as no change, and the field keeps its earlier Kind.
                If Not Me.FechaField.Equals(value) Then
                    Me.FechaField = value
                    Me.RaisePropertyChanged("Fecha")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Identificador() As String
            Get
                Return Me.IdentificadorField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.IdentificadorField, value) Then
                    Me.IdentificadorField = value
                    Me.RaisePropertyChanged("Identificador")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Importe() As Decimal
            Get
                Return Me.ImporteField
            End Get
            Set
                ' Numeric comparison: 50.0 then 50.00 raises no second event, and the serialized
                ' text keeps the first scale.
                If Not Me.ImporteField.Equals(value) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NombreField, value) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumSeguridadSocial() As String
            Get
                Return Me.NumSeguridadSocialField
            End Get
            Set
                If Not Object.ReferenceEquals(Me.NumSeguridadSocialField, value) Then
                    Me.NumSeguridadSocialField = value
                    Me.RaisePropertyChanged("NumSeguridadSocial")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rfc() As String
            Get
                Return Me.RfcField
            End Get
            Set
                ' The member name is Rfc here, while the other classes use RFC. The element names
                ' on the wire differ accordingly, since DataMember takes the property name as
                ' written.
                If Not Object.ReferenceEquals(Me.RfcField, value) Then
                    Me.RfcField = value
                    Me.RaisePropertyChanged("Rfc")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises this instance's event synchronously. With no handlers it does nothing, and a
        ''' handler's exception escapes through the setter after the new value is stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
