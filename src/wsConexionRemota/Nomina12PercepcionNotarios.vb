' Defines data-contract classes that the DataContractSerializer reads from and writes to service
' messages, each mapped to one named message type under a single contract namespace. Percepcion12R
' nests one AccionesOTitulosR and an array of HorasExtra12R. DatosAdquirienteR nests an array of
' DatosAdquirienteCopSCR and one DatosUnAdquirienteR. SeparacionIndemnizacionR and
' SubContratacionR stand alone. Every class keeps its data in private fields behind public
' properties whose setters store a value and raise PropertyChanged only when it differs from the
' stored one, and each carries an ExtensionData bag so elements it does not know survive a
' read-then-write round trip.
Option Strict On
Option Explicit On


Namespace wsConexionRemota
    
    ''' <summary>
    ''' The contract Name is fixed here, so renaming the class does not change the element name on
    ''' the wire. The Namespace must match the peer's exactly, or the serializer will not bind
    ''' incoming data to this type. DebuggerStepThrough makes the debugger step over these members,
    ''' and Serializable also lets binary formatters write the private fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SeparacionIndemnizacionR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class SeparacionIndemnizacionR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any members of an incoming message that match no DataMember below. The serializer
        ''' fills it on read and writes it back on write, so extra fields sent by the peer are kept
        ''' when this object is sent out again. NonSerialized keeps it out of binary serialization,
        ''' so only data-contract serialization carries the bag.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization succeed on streams that lack this field. The
        ''' value is then left at 0D, which cannot be told apart from a real zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IngresoAcumulableField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IngresoNoAcumulableField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumAñosServicioField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalPagadoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UltimoSueldoMensOrdField As Decimal
        
        ''' <summary>
        ''' Browsable(False) hides the bag from property grids and designers. Unlike the data
        ''' properties, its setter stores the value without any equality check and raises no
        ''' PropertyChanged.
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
        ''' DataMember gives no Name, so the wire element is the property name itself, and renaming
        ''' the property breaks compatibility with the peer. With no Order given, members are
        ''' written in alphabetical order, which the properties in each class already follow.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IngresoAcumulable() As Decimal
            Get
                Return Me.IngresoAcumulableField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. Setting 150.00D when 150.0D is
                ' stored counts as equal, so the field keeps 150.0D and no event fires.
                If (Me.IngresoAcumulableField.Equals(value) <> true) Then
                    Me.IngresoAcumulableField = value
                    ' The string passed must match the property name exactly, because listeners
                    ' look the property up by this name. A misspelt name raises an event that no
                    ' binding recognises, so updates are silently missed.
                    Me.RaisePropertyChanged("IngresoAcumulable")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IngresoNoAcumulable() As Decimal
            Get
                Return Me.IngresoNoAcumulableField
            End Get
            Set
                If (Me.IngresoNoAcumulableField.Equals(value) <> true) Then
                    Me.IngresoNoAcumulableField = value
                    Me.RaisePropertyChanged("IngresoNoAcumulable")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The ñ is part of both the wire element name and the string passed to
        ''' RaisePropertyChanged, so the peer and every listener must use the same character.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumAñosServicio() As Integer
            Get
                Return Me.NumAñosServicioField
            End Get
            Set
                If (Me.NumAñosServicioField.Equals(value) <> true) Then
                    Me.NumAñosServicioField = value
                    Me.RaisePropertyChanged("NumAñosServicio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalPagado() As Decimal
            Get
                Return Me.TotalPagadoField
            End Get
            Set
                If (Me.TotalPagadoField.Equals(value) <> true) Then
                    Me.TotalPagadoField = value
                    Me.RaisePropertyChanged("TotalPagado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UltimoSueldoMensOrd() As Decimal
            Get
                Return Me.UltimoSueldoMensOrdField
            End Get
            Set
                If (Me.UltimoSueldoMensOrdField.Equals(value) <> true) Then
                    Me.UltimoSueldoMensOrdField = value
                    Me.RaisePropertyChanged("UltimoSueldoMensOrd")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run only after the backing field has been updated, so reading the property
        ''' inside a handler already returns the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In VB, RaiseEvent does nothing when no handler is attached, so the setters need no check
        ''' for listeners. Because it is Protected, a derived class can raise notifications for its
        ''' own properties through it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Nests child contracts that are serialized inline as child elements of this one. If the peer
    ''' omits an element, the matching property is left at its default: Nothing for references and
    ''' arrays, and 0D for amounts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Percepcion12R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class Percepcion12R
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Left Nothing when the message has no such element, so callers must test for Nothing
        ''' before reading PrecioAlOtorgarse or ValorMercado through it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AccionesOTitulosRField As AccionesOTitulosR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConceptoField As String
        
        ''' <summary>
        ''' Left Nothing when the element is absent, so code that loops over it must guard against
        ''' Nothing as well as against an empty array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HorasExtraField() As HorasExtra12R
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteExentoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteGravadoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoPercepcionField As String
        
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
        Public Property AccionesOTitulosR() As AccionesOTitulosR
            Get
                Return Me.AccionesOTitulosRField
            End Get
            Set
                ' Reference types are compared with ReferenceEquals. Assigning the same instance,
                ' or Nothing over Nothing, raises nothing. Edits made inside the nested
                ' AccionesOTitulosR never raise this class's event, because they do not change the
                ' reference.
                If (Object.ReferenceEquals(Me.AccionesOTitulosRField, value) <> true) Then
                    Me.AccionesOTitulosRField = value
                    Me.RaisePropertyChanged("AccionesOTitulosR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Strings are compared by reference, not by content. Two separately built strings
                ' holding the same text are different objects, so the field is replaced and
                ' PropertyChanged fires even though the text did not change.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Concepto() As String
            Get
                Return Me.ConceptoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ConceptoField, value) <> true) Then
                    Me.ConceptoField = value
                    Me.RaisePropertyChanged("Concepto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HorasExtra() As HorasExtra12R()
            Get
                Return Me.HorasExtraField
            End Get
            Set
                ' Only assigning a different array raises the event. Writing HorasExtra(0) = x
                ' changes the element in place and leaves the reference unchanged, so listeners
                ' are not told.
                If (Object.ReferenceEquals(Me.HorasExtraField, value) <> true) Then
                    Me.HorasExtraField = value
                    Me.RaisePropertyChanged("HorasExtra")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ImporteExento() As Decimal
            Get
                Return Me.ImporteExentoField
            End Get
            Set
                ' ImporteExento and ImporteGravado are independent fields, and neither setter
                ' compares or combines them with the other. Each defaults to 0D when absent from
                ' the message.
                If (Me.ImporteExentoField.Equals(value) <> true) Then
                    Me.ImporteExentoField = value
                    Me.RaisePropertyChanged("ImporteExento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ImporteGravado() As Decimal
            Get
                Return Me.ImporteGravadoField
            End Get
            Set
                If (Me.ImporteGravadoField.Equals(value) <> true) Then
                    Me.ImporteGravadoField = value
                    Me.RaisePropertyChanged("ImporteGravado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoPercepcion() As String
            Get
                Return Me.TipoPercepcionField
            End Get
            Set
                ' Same reference comparison as Clave. Setting TipoPercepcion to an equal but
                ' distinct string still fires an event named TipoPercepcion.
                If (Object.ReferenceEquals(Me.TipoPercepcionField, value) <> true) Then
                    Me.TipoPercepcionField = value
                    Me.RaisePropertyChanged("TipoPercepcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the pair of amounts reached through Percepcion12R.AccionesOTitulosR. It keeps no
    ''' reference back to a parent, so one instance can be assigned to several Percepcion12R
    ''' objects, and an edit made through any of them is seen by all.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AccionesOTitulosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class AccionesOTitulosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrecioAlOtorgarseField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorMercadoField As Decimal
        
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
        Public Property PrecioAlOtorgarse() As Decimal
            Get
                Return Me.PrecioAlOtorgarseField
            End Get
            Set
                ' The value is stored as given, with no sign or range check. Negative or zero
                ' amounts are accepted, and only a numeric change raises PrecioAlOtorgarse.
                If (Me.PrecioAlOtorgarseField.Equals(value) <> true) Then
                    Me.PrecioAlOtorgarseField = value
                    Me.RaisePropertyChanged("PrecioAlOtorgarse")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorMercado() As Decimal
            Get
                Return Me.ValorMercadoField
            End Get
            Set
                If (Me.ValorMercadoField.Equals(value) <> true) Then
                    Me.ValorMercadoField = value
                    Me.RaisePropertyChanged("ValorMercado")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One element of the Percepcion12R.HorasExtra array. Here HorasExtra is a single Integer
    ''' rather than an array, so the same member name has different types at the two levels.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="HorasExtra12R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class HorasExtra12R
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Integer fields default to 0 when the element is absent from the message or from an older
        ''' binary stream.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DiasField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HorasExtraField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImportePagadoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoHorasField As String
        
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
        Public Property Dias() As Integer
            Get
                Return Me.DiasField
            End Get
            Set
                ' Integer equality is exact. Going from 3 to 3 raises nothing, while going from 3
                ' to 4 raises one PropertyChanged named Dias.
                If (Me.DiasField.Equals(value) <> true) Then
                    Me.DiasField = value
                    Me.RaisePropertyChanged("Dias")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HorasExtra() As Integer
            Get
                Return Me.HorasExtraField
            End Get
            Set
                If (Me.HorasExtraField.Equals(value) <> true) Then
                    Me.HorasExtraField = value
                    Me.RaisePropertyChanged("HorasExtra")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ImportePagado() As Decimal
            Get
                Return Me.ImportePagadoField
            End Get
            Set
                ' Same value-based Decimal comparison as the other amounts, so a change of scale
                ' alone, such as 10.5D to 10.50D, is not recorded.
                If (Me.ImportePagadoField.Equals(value) <> true) Then
                    Me.ImportePagadoField = value
                    Me.RaisePropertyChanged("ImportePagado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoHoras() As String
            Get
                Return Me.TipoHorasField
            End Get
            Set
                ' Compared by reference, so an equal string from a different source still replaces
                ' the field and raises TipoHoras.
                If (Object.ReferenceEquals(Me.TipoHorasField, value) <> true) Then
                    Me.TipoHorasField = value
                    Me.RaisePropertyChanged("TipoHoras")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A standalone contract holding one decimal and one string. No other class here holds a
    ''' reference to it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SubContratacionR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class SubContratacionR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PorcentajeTiempoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RfcLaboraField As String
        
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
        Public Property PorcentajeTiempo() As Decimal
            Get
                Return Me.PorcentajeTiempoField
            End Get
            Set
                ' Stored exactly as given. The setter enforces no range, so values below 0 or
                ' above 100 pass through unchanged.
                If (Me.PorcentajeTiempoField.Equals(value) <> true) Then
                    Me.PorcentajeTiempoField = value
                    Me.RaisePropertyChanged("PorcentajeTiempo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RfcLabora() As String
            Get
                Return Me.RfcLaboraField
            End Get
            Set
                ' Reference comparison as with the other strings. Assigning Nothing when the field
                ' is already Nothing raises no event.
                If (Object.ReferenceEquals(Me.RfcLaboraField, value) <> true) Then
                    Me.RfcLaboraField = value
                    Me.RaisePropertyChanged("RfcLabora")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one string, an array of DatosAdquirienteCopSCR and a single DatosUnAdquirienteR. The
    ''' setters do not check which of these are filled, so any combination is accepted, including
    ''' all three left Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosAdquirienteR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class DatosAdquirienteR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoproSocConyugalEField As String
        
        ''' <summary>
        ''' Left Nothing when the element is absent. Its elements are serialized inline, in array
        ''' order, as children of this contract.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatosAdquirienteCopSCField() As DatosAdquirienteCopSCR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatosUnAdquirienteField As DatosUnAdquirienteR
        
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
        Public Property CoproSocConyugalE() As String
            Get
                Return Me.CoproSocConyugalEField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CoproSocConyugalEField, value) <> true) Then
                    Me.CoproSocConyugalEField = value
                    Me.RaisePropertyChanged("CoproSocConyugalE")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DatosAdquirienteCopSC() As DatosAdquirienteCopSCR()
            Get
                Return Me.DatosAdquirienteCopSCField
            End Get
            Set
                ' Only a new array reference raises the event. Changing or replacing an element of
                ' the current array in place is not reported.
                If (Object.ReferenceEquals(Me.DatosAdquirienteCopSCField, value) <> true) Then
                    Me.DatosAdquirienteCopSCField = value
                    Me.RaisePropertyChanged("DatosAdquirienteCopSC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DatosUnAdquiriente() As DatosUnAdquirienteR
            Get
                Return Me.DatosUnAdquirienteField
            End Get
            Set
                ' Assigning a different DatosUnAdquirienteR raises the event even if it holds the
                ' same data, because only the reference is compared.
                If (Object.ReferenceEquals(Me.DatosUnAdquirienteField, value) <> true) Then
                    Me.DatosUnAdquirienteField = value
                    Me.RaisePropertyChanged("DatosUnAdquiriente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners receive the sender and one property name per change. A single assignment never
        ''' raises more than one event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on every call. Its name must equal one of the
        ''' property names above for listeners to react to it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
