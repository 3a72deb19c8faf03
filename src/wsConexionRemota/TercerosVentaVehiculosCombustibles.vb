' These classes are serializable data contracts that carry amounts, tax names, rates, dates,
' identifiers and customs entries between this client and a remote service. The
' DataContractSerializer maps each class and each property to XML elements by the names in its
' attributes, and none of the classes holds business logic. VentaVehiculosParteR nests an array of
' InformacionAduaneraVentaVehiculos, and ConceptoConsumoDeCombustiblesR nests an array of
' DeterminadoR; the other classes stand alone. Each setter stores a value only when it differs
' from the current one, then calls its class's RaisePropertyChanged to notify any subscribers.
' Each class keeps incoming elements it does not recognize in ExtensionData, so they survive when
' an object is read and sent back.
Namespace wsConexionRemota
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RetencionTercerosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class RetencionTercerosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' On read, the DataContractSerializer puts any XML element with no matching DataMember
        ''' here, and it writes those elements again when the object is serialized, so members a
        ''' newer service adds are not lost. NonSerialized keeps this field out of the binary
        ''' serialization that SerializableAttribute enables.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary stream that lacks this field still deserialize, leaving the
        ''' default, which is 0 for Decimal. Every field marked this way in these classes follows
        ''' the same rule.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private importeField As Decimal
        
        ''' <summary>
        ''' When the element is absent this stays Nothing, because DataMember leaves IsRequired
        ''' False and the serializer does not reject a missing value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private impuestoField As String
        
        ''' <summary>
        ''' Browsable(False) hides this from designer property grids. Neither accessor raises
        ''' PropertyChanged, because the value is serializer storage rather than data a user edits.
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
        ''' DataMember has no Name, so the wire element is called exactly "importe". Renaming the
        ''' property renames the element, and the service would then fail to match it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property importe() As Decimal
            Get
                Return Me.importeField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. For example, assigning
                ' 12.50 over a stored 12.5 counts as equal, so no event fires and the field keeps
                ' 12.5, which is the text later serialized.
                If (Me.importeField.Equals(value) <> true) Then
                    Me.importeField = value
                    Me.RaisePropertyChanged("importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property impuesto() As String
            Get
                Return Me.impuestoField
            End Get
            Set
                ' ReferenceEquals compares instances, not text. A different String object with the
                ' same characters is still stored and raises the event, while assigning Nothing
                ' over Nothing does neither.
                If (Object.ReferenceEquals(Me.impuestoField, value) <> true) Then
                    Me.impuestoField = value
                    Me.RaisePropertyChanged("impuesto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler removed on another thread
            ' between the test and the call cannot leave Nothing to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Sender is this instance. The name passed in must match the property name
                ' exactly, because binding code looks the property up by that text.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TrasladoTercerosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TrasladoTercerosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This has the same shape as RetencionTercerosR plus a rate. The two classes share no base
        ''' class, so any change to one has to be repeated by hand in the other.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private importeField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private impuestoField As String
        
        ''' <summary>
        ''' tasa is a plain Decimal, so an absent element and an explicit 0 both read back as 0. On
        ''' write, the default EmitDefaultValue sends the 0 out again.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tasaField As Decimal
        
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
        Public Property importe() As Decimal
            Get
                Return Me.importeField
            End Get
            Set
                ' The same value comparison applies as in the retention class. For example, 100
                ' and 100.00 are equal, so the stored scale does not change.
                If (Me.importeField.Equals(value) <> true) Then
                    Me.importeField = value
                    Me.RaisePropertyChanged("importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property impuesto() As String
            Get
                Return Me.impuestoField
            End Get
            Set
                ' Passing a freshly built string with the same text still fires "impuesto", so
                ' subscribers can see a change event where nothing visibly changed.
                If (Object.ReferenceEquals(Me.impuestoField, value) <> true) Then
                    Me.impuestoField = value
                    Me.RaisePropertyChanged("impuesto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' DataContractSerializer orders members that have no Order value by ordinal name, so the
        ''' wire order here is importe, impuesto, tasa. A new member with an earlier name would be
        ''' written ahead of them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tasa() As Decimal
            Get
                Return Me.tasaField
            End Get
            Set
                ' For example, a rate of 0.16 replaced by 0.160 is equal under Decimal.Equals, so
                ' the event is skipped and 0.16 is kept.
                If (Me.tasaField.Equals(value) <> true) Then
                    Me.tasaField = value
                    Me.RaisePropertyChanged("tasa")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This reads the same hidden event field as the other classes. Each class has its own
            ' copy of this method, and there is no shared helper.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionAduaneraVentaVehiculos", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class InformacionAduaneraVentaVehiculos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' With IsRequired left False, Aduana and Numero read as Nothing when they are missing.
        ''' Fecha then reads as Date.MinValue, which is a valid date, so a missing date cannot be
        ''' told apart from that value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AduanaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroField As String
        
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
        Public Property Aduana() As String
            Get
                Return Me.AduanaField
            End Get
            Set
                ' For a String, a new instance with equal text still counts as a change, as in the
                ' other string setters.
                If (Object.ReferenceEquals(Me.AduanaField, value) <> true) Then
                    Me.AduanaField = value
                    Me.RaisePropertyChanged("Aduana")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fecha() As Date
            Get
                Return Me.FechaField
            End Get
            Set
                ' DateTime.Equals compares ticks only and ignores Kind. For example, assigning the
                ' same clock time marked Utc over a Local value counts as equal, so neither the
                ' field nor the zone written on serialization changes.
                If (Me.FechaField.Equals(value) <> true) Then
                    Me.FechaField = value
                    Me.RaisePropertyChanged("Fecha")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Numero() As String
            Get
                Return Me.NumeroField
            End Get
            Set
                ' Numero follows the same reference rule: assigning Nothing where a string was
                ' stored raises "Numero", and assigning Nothing again does not.
                If (Object.ReferenceEquals(Me.NumeroField, value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged("Numero")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The property name is the text "Numero", "Fecha" or "Aduana", and it must match
                ' the property as declared, including its capital letter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="VentaVehiculosParteR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class VentaVehiculosParteR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This field holds the nested customs entries for the part. It is Nothing when the element
        ''' is absent, so callers must check for Nothing before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionAduaneraField() As InformacionAduaneraVentaVehiculos
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cantidadField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private descripcionField As String
        
        ''' <summary>
        ''' Nullable lets an absent or nil importe differ from 0. With EmitDefaultValue left True, a
        ''' value of Nothing is written as an element marked nil.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private importeField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private noIdentificacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private unidadField As String
        
        ''' <summary>
        ''' This follows the same Nullable rule as importe. The class never computes importe from
        ''' cantidad and valorUnitario, so for example 3 × 150 = 450 has to be set by the caller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private valorUnitarioField As System.Nullable(Of Decimal)
        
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
        Public Property InformacionAduanera() As InformacionAduaneraVentaVehiculos()
            Get
                ' The getter returns the stored array itself, not a copy. Editing its elements
                ' changes this object's state without raising PropertyChanged.
                Return Me.InformacionAduaneraField
            End Get
            Set
                ' ReferenceEquals on arrays means a new array with identical contents still
                ' replaces the old one and raises the event. Changing the existing array in place
                ' and reassigning it raises nothing.
                If (Object.ReferenceEquals(Me.InformacionAduaneraField, value) <> true) Then
                    Me.InformacionAduaneraField = value
                    Me.RaisePropertyChanged("InformacionAduanera")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' cantidad is a plain Decimal, unlike importe and valorUnitario. An unset quantity is
        ''' therefore sent as 0, and a missing element reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Return Me.cantidadField
            End Get
            Set
                If (Me.cantidadField.Equals(value) <> true) Then
                    Me.cantidadField = value
                    Me.RaisePropertyChanged("cantidad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.descripcionField, value) <> true) Then
                    Me.descripcionField = value
                    Me.RaisePropertyChanged("descripcion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property importe() As System.Nullable(Of Decimal)
            Get
                Return Me.importeField
            End Get
            Set
                ' Nullable Equals returns True when both sides lack a value, so Nothing over
                ' Nothing is ignored, while Nothing to 0 is a change and fires. Between two values
                ' it falls back to Decimal comparison, so 5 and 5.00 count as equal.
                If (Me.importeField.Equals(value) <> true) Then
                    Me.importeField = value
                    Me.RaisePropertyChanged("importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property noIdentificacion() As String
            Get
                Return Me.noIdentificacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.noIdentificacionField, value) <> true) Then
                    Me.noIdentificacionField = value
                    Me.RaisePropertyChanged("noIdentificacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' In this class the member names start with a lowercase letter. XML element names are case
        ''' sensitive, so each name must keep the casing the service expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property unidad() As String
            Get
                Return Me.unidadField
            End Get
            Set
                If (Object.ReferenceEquals(Me.unidadField, value) <> true) Then
                    Me.unidadField = value
                    Me.RaisePropertyChanged("unidad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property valorUnitario() As System.Nullable(Of Decimal)
            Get
                Return Me.valorUnitarioField
            End Get
            Set
                ' This follows the same Nullable comparison as importe. Setting 0 where Nothing
                ' was stored raises "valorUnitario", and setting 0 again does not.
                If (Me.valorUnitarioField.Equals(value) <> true) Then
                    Me.valorUnitarioField = value
                    Me.RaisePropertyChanged("valorUnitario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Without subscribers the event is skipped, so setters cost only a comparison and an
            ' assignment on objects that nothing observes.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConceptoConsumoDeCombustiblesR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ConceptoConsumoDeCombustiblesR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The fields hold quantity, unit value, amount, date, text identifiers and a DeterminadoR
        ''' array of per-tax rows. Importe is stored as given and is never derived from Cantidad and
        ''' ValorUnitario; for example 40 × 22.5 = 900 must be set explicitly.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CantidadField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveEstacionField As String
        
        ''' <summary>
        ''' This holds the nested DeterminadoR rows, and it is Nothing when the element is absent.
        ''' It follows the same sharing and reference rules as the array in VentaVehiculosParteR.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeterminadosField() As DeterminadoR
        
        ''' <summary>
        ''' When the element is missing this reads as Date.MinValue. The Kind of any assigned value
        ''' is what the serializer writes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FolioOperacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdentificadorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreCombustibleField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RfcField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorUnitarioField As Decimal
        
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
        ''' Member names here start with a capital letter, unlike VentaVehiculosParteR, and the wire
        ''' elements keep that exact casing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cantidad() As Decimal
            Get
                Return Me.CantidadField
            End Get
            Set
                If (Me.CantidadField.Equals(value) <> true) Then
                    Me.CantidadField = value
                    Me.RaisePropertyChanged("Cantidad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClaveEstacion() As String
            Get
                Return Me.ClaveEstacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveEstacionField, value) <> true) Then
                    Me.ClaveEstacionField = value
                    Me.RaisePropertyChanged("ClaveEstacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Determinados() As DeterminadoR()
            Get
                Return Me.DeterminadosField
            End Get
            Set
                ' A new array instance always raises "Determinados", even if it is empty or
                ' matches the old contents. Adding a row to the existing array raises nothing.
                If (Object.ReferenceEquals(Me.DeterminadosField, value) <> true) Then
                    Me.DeterminadosField = value
                    Me.RaisePropertyChanged("Determinados")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fecha() As Date
            Get
                Return Me.FechaField
            End Get
            Set
                ' DateTime equality ignores Kind here too, so changing only Local to Utc with the
                ' same ticks is dropped.
                If (Me.FechaField.Equals(value) <> true) Then
                    Me.FechaField = value
                    Me.RaisePropertyChanged("Fecha")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FolioOperacion() As String
            Get
                Return Me.FolioOperacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FolioOperacionField, value) <> true) Then
                    Me.FolioOperacionField = value
                    Me.RaisePropertyChanged("FolioOperacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Identificador() As String
            Get
                Return Me.IdentificadorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdentificadorField, value) <> true) Then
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
                ' Importe is a plain Decimal, so 0 cannot be told apart from an amount that was
                ' never set, unlike the Nullable importe in VentaVehiculosParteR.
                If (Me.ImporteField.Equals(value) <> true) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NombreCombustible() As String
            Get
                Return Me.NombreCombustibleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreCombustibleField, value) <> true) Then
                    Me.NombreCombustibleField = value
                    Me.RaisePropertyChanged("NombreCombustible")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rfc() As String
            Get
                Return Me.RfcField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RfcField, value) <> true) Then
                    Me.RfcField = value
                    Me.RaisePropertyChanged("Rfc")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With ordinal ordering, ValorUnitario is written after Rfc, last of the ten members,
        ''' whatever order the properties are declared in.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorUnitario() As Decimal
            Get
                Return Me.ValorUnitarioField
            End Get
            Set
                If (Me.ValorUnitarioField.Equals(value) <> true) Then
                    Me.ValorUnitarioField = value
                    Me.RaisePropertyChanged("ValorUnitario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Each instance keeps its own subscriber list. Nested DeterminadoR rows raise their
            ' own events, and none of those events reaches this object.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DeterminadoR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DeterminadoR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DeterminadoR is one tax row inside ConceptoConsumoDeCombustiblesR.Determinados. It holds
        ''' the same fields and follows the same change rules as TrasladoTercerosR, but its
        ''' capitalized member names map to different XML element names, so the two classes are not
        ''' interchangeable on the wire.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImpuestoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TasaField As Decimal
        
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
        Public Property Importe() As Decimal
            Get
                Return Me.ImporteField
            End Get
            Set
                ' The equality rule matches the other Decimal setters. For example, an amount of
                ' 48 replaced by 48.00 keeps 48 and raises nothing.
                If (Me.ImporteField.Equals(value) <> true) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Impuesto() As String
            Get
                Return Me.ImpuestoField
            End Get
            Set
                ' Impuesto uses the same reference check as the other string setters, so equal
                ' text in a new instance still raises the event.
                If (Object.ReferenceEquals(Me.ImpuestoField, value) <> true) Then
                    Me.ImpuestoField = value
                    Me.RaisePropertyChanged("Impuesto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tasa() As Decimal
            Get
                Return Me.TasaField
            End Get
            Set
                ' For example, a rate changed from 0.16 to 0.08 differs under Decimal.Equals, so
                ' the field is updated and "Tasa" is raised once.
                If (Me.TasaField.Equals(value) <> true) Then
                    Me.TasaField = value
                    Me.RaisePropertyChanged("Tasa")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The local copy is tested rather than the field, for the same thread-timing reason as
            ' in the other classes.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
