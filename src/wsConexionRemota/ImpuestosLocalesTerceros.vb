' Holds a set of data contracts that carry values between this program and a remote service, each
' class mapped to one contract name in a shared XML namespace for DataContractSerializer. The
' classes nest: PorCuentadeTercerosParteR holds an array of InformacionAduaneraTercerosR, and
' ImpuestosTercerosR holds arrays of RetencionTercerosR and TrasladoTercerosR, while the remaining
' classes stand alone. Every class follows one pattern: a private backing field per member, a
' public property that writes the field and raises PropertyChanged only when the new value
' differs, and an ExtensionData slot that keeps unrecognised elements from a received message. No
' class calls into another, so there is no required call order, and all state lives in each
' instance's own fields.
Namespace wsConexionRemota

    ''' <summary>
    ''' Contract with two String and two Decimal members, all optional. Property names become
    ''' element names unchanged, and with no Order set the serializer writes members in ordinal
    ''' alphabetical order: ImpLocTrasladado comes before Importe because 'L' sorts before 'o'.
    ''' Renaming a property therefore changes both its wire name and possibly its position.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="TrasladoLocalR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")> _
    Public Class TrasladoLocalR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Marked NonSerialized so formatter-based serialization skips it. DataContractSerializer
        ''' fills it through ExtensionData with elements it did not recognise and writes them back
        ''' out when this object is serialized again, so data from a newer sender survives a round
        ''' trip.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field, leaving it Nothing. It does not decide which XML elements DataContractSerializer
        ''' requires; the DataMember attribute does, and there IsRequired is left false.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ImpLocTrasladadoField As String

        ''' <summary>
        ''' A missing element leaves this at 0D, so callers see a received zero and an absent value
        ''' the same way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ImporteField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NombreImpuestoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TasadeTrasladoField As Decimal

        ''' <summary>
        ''' Plain pass-through with no change check and no PropertyChanged event, because it holds
        ''' serializer bookkeeping rather than a contract value.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ImpLocTrasladado() As String
            Get
                Return Me.ImpLocTrasladadoField
            End Get
            Set(ByVal value As String)
                ' The change test compares references, not text. Assigning a different String
                ' instance with the same characters, such as one built by concatenation, still
                ' stores it and raises the event. Assigning the same instance, or Nothing over
                ' Nothing, does neither.
                If (Object.ReferenceEquals(Me.ImpLocTrasladadoField, value) <> True) Then
                    Me.ImpLocTrasladadoField = value
                    Me.RaisePropertyChanged("ImpLocTrasladado")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Importe() As Decimal
            Get
                Return Me.ImporteField
            End Get
            Set(ByVal value As Decimal)
                ' Decimal.Equals compares numeric value and ignores scale. With 1.0D stored,
                ' assigning 1.00D counts as no change, so the field keeps 1.0D and its scale,
                ' which shows if the value is later formatted.
                If (Me.ImporteField.Equals(value) <> True) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property NombreImpuesto() As String
            Get
                Return Me.NombreImpuestoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NombreImpuestoField, value) <> True) Then
                    Me.NombreImpuestoField = value
                    Me.RaisePropertyChanged("NombreImpuesto")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property TasadeTraslado() As Decimal
            Get
                Return Me.TasadeTrasladoField
            End Get
            Set(ByVal value As Decimal)
                ' Uses the same value test as Importe. On a fresh instance, assigning 0D raises
                ' nothing because the field already starts at 0D, so listeners never hear about an
                ' initial zero.
                If (Me.TasadeTrasladoField.Equals(value) <> True) Then
                    Me.TasadeTrasladoField = value
                    Me.RaisePropertyChanged("TasadeTraslado")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised only by RaisePropertyChanged. With no handlers attached, RaiseEvent does nothing,
        ''' so setters behave the same whether or not anything listens.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each setter passes its own property name as a literal. If a property is renamed, that
        ''' string must change too, or listeners bound by name stop updating. Because the method is
        ''' Protected, derived classes can reuse it for their own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Single-member contract holding one String, numero. It uses the same change-notification and
    ''' extension-data pattern as the other classes.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="CuentaPredialTercerosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")> _
    Public Class CuentaPredialTercerosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private numeroField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property numero() As String
            Get
                Return Me.numeroField
            End Get
            Set(ByVal value As String)
                ' Because the test is by reference, clearing to Nothing when the field is already
                ' Nothing raises nothing. Replacing Nothing with an empty String does raise the
                ' event.
                If (Object.ReferenceEquals(Me.numeroField, value) <> True) Then
                    Me.numeroField = value
                    Me.RaisePropertyChanged("numero")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Container contract whose two members are arrays of RetencionTercerosR and TrasladoTercerosR.
    ''' Either array stays Nothing when its element is absent, so callers must check before indexing
    ''' or looping.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="ImpuestosTercerosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")> _
    Public Class ImpuestosTercerosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The array is kept as given, not copied, so the caller and this object share the same
        ''' elements.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private RetencionesField() As RetencionTercerosR

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TrasladosField() As TrasladoTercerosR

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Retenciones() As RetencionTercerosR()
            Get
                Return Me.RetencionesField
            End Get
            Set(ByVal value As RetencionTercerosR())
                ' Only replacing the whole array raises Retenciones. Writing into an element of
                ' the existing array changes the data with no event, so code that relies on
                ' notification must assign a new array.
                If (Object.ReferenceEquals(Me.RetencionesField, value) <> True) Then
                    Me.RetencionesField = value
                    Me.RaisePropertyChanged("Retenciones")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Traslados() As TrasladoTercerosR()
            Get
                Return Me.TrasladosField
            End Get
            Set(ByVal value As TrasladoTercerosR())
                ' Follows the same rule as Retenciones. Assigning Nothing over a stored array
                ' raises Traslados, while reassigning the very same array instance raises nothing
                ' even if its contents were edited in between.
                If (Object.ReferenceEquals(Me.TrasladosField, value) <> True) Then
                    Me.TrasladosField = value
                    Me.RaisePropertyChanged("Traslados")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Contract with three String members and one Date. fecha and fechaTexto are stored separately
    ''' and nothing here keeps them in step, so setting one leaves the other as it was.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionAduaneraTercerosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")> _
    Public Class InformacionAduaneraTercerosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private aduanaField As String

        ''' <summary>
        ''' Date is a value type, so when the element is absent this stays at Date.MinValue rather
        ''' than Nothing. Callers cannot tell a missing date from an explicit Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private fechaField As Date

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private fechaTextoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private numeroField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property aduana() As String
            Get
                Return Me.aduanaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.aduanaField, value) <> True) Then
                    Me.aduanaField = value
                    Me.RaisePropertyChanged("aduana")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set(ByVal value As Date)
                ' Date.Equals compares ticks only and ignores Kind. With 12:00 Local stored,
                ' assigning 12:00 Utc with the same ticks is treated as unchanged, and the stored
                ' Kind is kept.
                If (Me.fechaField.Equals(value) <> True) Then
                    Me.fechaField = value
                    Me.RaisePropertyChanged("fecha")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property fechaTexto() As String
            Get
                Return Me.fechaTextoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.fechaTextoField, value) <> True) Then
                    Me.fechaTextoField = value
                    Me.RaisePropertyChanged("fechaTexto")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property numero() As String
            Get
                Return Me.numeroField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.numeroField, value) <> True) Then
                    Me.numeroField = value
                    Me.RaisePropertyChanged("numero")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Contract of ten optional String members, each using the reference-based change test found
    ''' throughout. No member is validated or trimmed, so any text, including Nothing or an empty
    ''' String, is stored as given.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionFiscalTerceroR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")> _
    Public Class InformacionFiscalTerceroR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Each backing field pairs one-to-one with a property below. DataContractSerializer reads
        ''' and writes through the DataMember properties, while formatter-based serialization reads
        ''' these fields directly.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private calleField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private codigoPostalField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private coloniaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private estadoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private localidadField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private municipioField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private noExteriorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private noInteriorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private paisField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private referenciaField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property calle() As String
            Get
                Return Me.calleField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.calleField, value) <> True) Then
                    Me.calleField = value
                    Me.RaisePropertyChanged("calle")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property codigoPostal() As String
            Get
                Return Me.codigoPostalField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.codigoPostalField, value) <> True) Then
                    Me.codigoPostalField = value
                    Me.RaisePropertyChanged("codigoPostal")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.coloniaField, value) <> True) Then
                    Me.coloniaField = value
                    Me.RaisePropertyChanged("colonia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property estado() As String
            Get
                Return Me.estadoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.estadoField, value) <> True) Then
                    Me.estadoField = value
                    Me.RaisePropertyChanged("estado")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property localidad() As String
            Get
                Return Me.localidadField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.localidadField, value) <> True) Then
                    Me.localidadField = value
                    Me.RaisePropertyChanged("localidad")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property municipio() As String
            Get
                Return Me.municipioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.municipioField, value) <> True) Then
                    Me.municipioField = value
                    Me.RaisePropertyChanged("municipio")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property noExterior() As String
            Get
                Return Me.noExteriorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.noExteriorField, value) <> True) Then
                    Me.noExteriorField = value
                    Me.RaisePropertyChanged("noExterior")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property noInterior() As String
            Get
                Return Me.noInteriorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.noInteriorField, value) <> True) Then
                    Me.noInteriorField = value
                    Me.RaisePropertyChanged("noInterior")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property pais() As String
            Get
                Return Me.paisField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.paisField, value) <> True) Then
                    Me.paisField = value
                    Me.RaisePropertyChanged("pais")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set(ByVal value As String)
                ' Like every String setter here, this stores whatever reference it receives. Two
                ' calls with equal but separately built strings raise referencia twice.
                If (Object.ReferenceEquals(Me.referenciaField, value) <> True) Then
                    Me.referenciaField = value
                    Me.RaisePropertyChanged("referencia")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Contract mixing an array of InformacionAduaneraTercerosR, a plain Decimal, two Nullable
    ''' Decimals and three Strings. It is the only class whose nested element type is also declared
    ''' in this file.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="PorCuentadeTercerosParteR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")> _
    Public Class PorCuentadeTercerosParteR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The array is kept by reference as given. Each nested entry raises its own
        ''' PropertyChanged, and those events are not forwarded through this class, so a change
        ''' inside an entry raises nothing here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private InformacionAduaneraField() As InformacionAduaneraTercerosR

        ''' <summary>
        ''' Unlike importe and valorUnitario, this is not Nullable. An absent element leaves 0D,
        ''' which cannot be told apart from a zero that was actually sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private cantidadField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private descripcionField As String

        ''' <summary>
        ''' Nullable, so an absent element leaves Nothing instead of 0D. Because EmitDefaultValue is
        ''' left at its default, DataContractSerializer writes a Nothing value as an element marked
        ''' nil rather than omitting it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private importeField As System.Nullable(Of Decimal)

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private noIdentificacionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private unidadField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private valorUnitarioField As System.Nullable(Of Decimal)

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property InformacionAduanera() As InformacionAduaneraTercerosR()
            Get
                Return Me.InformacionAduaneraField
            End Get
            Set(ByVal value As InformacionAduaneraTercerosR())
                If (Object.ReferenceEquals(Me.InformacionAduaneraField, value) <> True) Then
                    Me.InformacionAduaneraField = value
                    Me.RaisePropertyChanged("InformacionAduanera")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property cantidad() As Decimal
            Get
                Return Me.cantidadField
            End Get
            Set(ByVal value As Decimal)
                ' The setter only compares and stores, so a zero or negative quantity is accepted
                ' as given.
                If (Me.cantidadField.Equals(value) <> True) Then
                    Me.cantidadField = value
                    Me.RaisePropertyChanged("cantidad")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.descripcionField, value) <> True) Then
                    Me.descripcionField = value
                    Me.RaisePropertyChanged("descripcion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property importe() As System.Nullable(Of Decimal)
            Get
                Return Me.importeField
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Nullable equality treats Nothing and Nothing as equal and Nothing and 0D as
                ' different. Moving from Nothing to 0D stores the value and raises importe, while
                ' moving from 2.50D to 2.5D does not, because the two Decimal values are equal.
                If (Me.importeField.Equals(value) <> True) Then
                    Me.importeField = value
                    Me.RaisePropertyChanged("importe")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property noIdentificacion() As String
            Get
                Return Me.noIdentificacionField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.noIdentificacionField, value) <> True) Then
                    Me.noIdentificacionField = value
                    Me.RaisePropertyChanged("noIdentificacion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property unidad() As String
            Get
                Return Me.unidadField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.unidadField, value) <> True) Then
                    Me.unidadField = value
                    Me.RaisePropertyChanged("unidad")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property valorUnitario() As System.Nullable(Of Decimal)
            Get
                Return Me.valorUnitarioField
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' The three numbers are stored independently. Setting cantidad to 2D and
                ' valorUnitario to 3.00D does not fill in importe, which stays Nothing until it is
                ' assigned.
                If (Me.valorUnitarioField.Equals(value) <> True) Then
                    Me.valorUnitarioField = value
                    Me.RaisePropertyChanged("valorUnitario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive only the property name, with no old value. They must read the new value
        ''' back from the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Setters call this only after writing the field, so a handler that reads the property
        ''' inside the event already sees the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
