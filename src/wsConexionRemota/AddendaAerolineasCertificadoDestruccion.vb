' Defines the data contracts that this program and a remote service exchange for add-on document
' data: contact details, addresses, labels, signatures and a promissory note, along with airline
' charges, a registry folio, destruction-certificate details and related-document references. Each
' class pairs private backing fields with public properties. The data contract serializer reads
' and writes these properties by name, under the contract names and namespaces set in each class's
' attributes. Every property setter except ExtensionData stores the value and raises
' PropertyChanged only when the new value differs from the stored one, so bound views are not told
' about unchanged values. Each class also keeps an ExtensionData bag, so members sent by the
' service but not declared here survive a deserialize-then-serialize round trip.
Namespace wsConexionRemota

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AddendaCFDR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class AddendaCFDR
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds incoming members that match none of the properties below. NonSerialized keeps the
        ''' field out of the binary formatting path that SerializableAttribute enables, so those
        ''' unknown members survive data-contract round trips but not binary ones.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept streams that lack this field, leaving
        ''' it Nothing instead of failing. The same holds for every field below that carries this
        ''' attribute.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CorreoAlternoClienteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CorreoClienteField As String
        
        ''' <summary>
        ''' The array is stored and returned as the same reference, with no copy made. A caller who
        ''' changes elements of the returned array changes this object's data, and no
        ''' PropertyChanged is raised.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DetallesConceptosField() As DetallesConceptoR
        
        ''' <summary>
        ''' The issuer, receiver and branch addresses share the type DomicilioClienteR but are
        ''' independent references. If one instance is assigned to two of them, a later edit to that
        ''' instance shows up in both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DomicilioEmisorField As DomicilioClienteR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DomicilioReceptorField As DomicilioClienteR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DomicilioSucursalField As DomicilioClienteR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EtiquetaDescuentoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EtiquetaSubtotalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EtiquetaTotalField As String
        
        ''' <summary>
        ''' Like DetallesConceptos, this is a shared array reference. Assigning Nothing and
        ''' assigning an empty array are different states: one leaves the member null, the other
        ''' serializes an empty list.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EtiquetasPersonalizadasField() As EtiquetaPersonalizadaR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaTipoDeCambioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FirmasField() As FirmaOnLineR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdiomaPDFField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreComercialClienteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PagareField As PagareR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TelefonoClienteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TelefonoMovilClienteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TituloPersonalizadoField As String
        
        ''' <summary>
        ''' Browsable(false) hides this bag from property grids. Its setter raises no
        ''' PropertyChanged, so handlers get no notice when the serializer fills it during
        ''' deserialization.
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
        ''' DataMember with no Name makes the element name equal to the property name, so renaming a
        ''' property breaks compatibility with the service. With no Order given, the serializer
        ''' writes members alphabetically, and the properties here follow that order. IsRequired is
        ''' left false, so a missing element leaves the property Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CorreoAlternoCliente() As String
            Get
                Return Me.CorreoAlternoClienteField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning a different string
                ' instance with the same text, such as one just read from a text box, still stores
                ' it and raises PropertyChanged. Assigning Nothing while the field is already
                ' Nothing does neither.
                If (Object.ReferenceEquals(Me.CorreoAlternoClienteField, value) <> true) Then
                    Me.CorreoAlternoClienteField = value
                    Me.RaisePropertyChanged("CorreoAlternoCliente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CorreoCliente() As String
            Get
                Return Me.CorreoClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CorreoClienteField, value) <> true) Then
                    Me.CorreoClienteField = value
                    Me.RaisePropertyChanged("CorreoCliente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' For an array, only assigning a different array instance passes the reference check and
        ''' notifies. Replacing or editing elements inside the current array raises nothing, so
        ''' handlers see no change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DetallesConceptos() As DetallesConceptoR()
            Get
                Return Me.DetallesConceptosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DetallesConceptosField, value) <> true) Then
                    Me.DetallesConceptosField = value
                    Me.RaisePropertyChanged("DetallesConceptos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only a new address object reference triggers notification. Editing fields of the current
        ''' DomicilioClienteR in place does not raise this class's event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DomicilioEmisor() As DomicilioClienteR
            Get
                Return Me.DomicilioEmisorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DomicilioEmisorField, value) <> true) Then
                    Me.DomicilioEmisorField = value
                    Me.RaisePropertyChanged("DomicilioEmisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DomicilioReceptor() As DomicilioClienteR
            Get
                Return Me.DomicilioReceptorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DomicilioReceptorField, value) <> true) Then
                    Me.DomicilioReceptorField = value
                    Me.RaisePropertyChanged("DomicilioReceptor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DomicilioSucursal() As DomicilioClienteR
            Get
                Return Me.DomicilioSucursalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DomicilioSucursalField, value) <> true) Then
                    Me.DomicilioSucursalField = value
                    Me.RaisePropertyChanged("DomicilioSucursal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The discount, subtotal and total labels are stored exactly as given, with no trimming or
        ''' validation. Nothing and empty strings are both accepted and sent to the service as they
        ''' are.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EtiquetaDescuento() As String
            Get
                Return Me.EtiquetaDescuentoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EtiquetaDescuentoField, value) <> true) Then
                    Me.EtiquetaDescuentoField = value
                    Me.RaisePropertyChanged("EtiquetaDescuento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EtiquetaSubtotal() As String
            Get
                Return Me.EtiquetaSubtotalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EtiquetaSubtotalField, value) <> true) Then
                    Me.EtiquetaSubtotalField = value
                    Me.RaisePropertyChanged("EtiquetaSubtotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EtiquetaTotal() As String
            Get
                Return Me.EtiquetaTotalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EtiquetaTotalField, value) <> true) Then
                    Me.EtiquetaTotalField = value
                    Me.RaisePropertyChanged("EtiquetaTotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EtiquetasPersonalizadas() As EtiquetaPersonalizadaR()
            Get
                Return Me.EtiquetasPersonalizadasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EtiquetasPersonalizadasField, value) <> true) Then
                    Me.EtiquetasPersonalizadasField = value
                    Me.RaisePropertyChanged("EtiquetasPersonalizadas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The date is kept as a string, not a DateTime, so its format is whatever the caller
        ''' supplies. No parsing or checking happens here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaTipoDeCambio() As String
            Get
                Return Me.FechaTipoDeCambioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaTipoDeCambioField, value) <> true) Then
                    Me.FechaTipoDeCambioField = value
                    Me.RaisePropertyChanged("FechaTipoDeCambio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same array rule as the other collections: only replacing the whole FirmaOnLineR array
        ''' notifies listeners.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Firmas() As FirmaOnLineR()
            Get
                Return Me.FirmasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FirmasField, value) <> true) Then
                    Me.FirmasField = value
                    Me.RaisePropertyChanged("Firmas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdiomaPDF() As String
            Get
                Return Me.IdiomaPDFField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdiomaPDFField, value) <> true) Then
                    Me.IdiomaPDFField = value
                    Me.RaisePropertyChanged("IdiomaPDF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NombreComercialCliente() As String
            Get
                Return Me.NombreComercialClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreComercialClienteField, value) <> true) Then
                    Me.NombreComercialClienteField = value
                    Me.RaisePropertyChanged("NombreComercialCliente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Pagare holds one PagareR reference. Changing that object's own properties in place never
        ''' raises PropertyChanged on this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Pagare() As PagareR
            Get
                Return Me.PagareField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PagareField, value) <> true) Then
                    Me.PagareField = value
                    Me.RaisePropertyChanged("Pagare")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TelefonoCliente() As String
            Get
                Return Me.TelefonoClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TelefonoClienteField, value) <> true) Then
                    Me.TelefonoClienteField = value
                    Me.RaisePropertyChanged("TelefonoCliente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TelefonoMovilCliente() As String
            Get
                Return Me.TelefonoMovilClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TelefonoMovilClienteField, value) <> true) Then
                    Me.TelefonoMovilClienteField = value
                    Me.RaisePropertyChanged("TelefonoMovilCliente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TituloPersonalizado() As String
            Get
                Return Me.TituloPersonalizadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TituloPersonalizadoField, value) <> true) Then
                    Me.TituloPersonalizadoField = value
                    Me.RaisePropertyChanged("TituloPersonalizado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A handler receives this instance as sender and the exact string passed to
        ''' RaisePropertyChanged. Each string literal in the setters must therefore match its
        ''' property's name, or bound views will listen for the wrong property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null check
        ''' is needed. The Protected access lets a derived class report its own properties through
        ''' the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AerolineasR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocio"& _ 
        "s"),  _
     System.SerializableAttribute()>  _
    Partial Public Class AerolineasR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same extension-data role as in AddendaCFDR. It is excluded from binary serialization and
        ''' raises no change notification.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OtrosCargos is a nested contract held by reference. If the element is absent from
        ''' incoming data, the property stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OtrosCargosField As OtrosCargosR
        
        ''' <summary>
        ''' TUA is a value type, so when its element is absent it stays at 0D. An explicit zero and
        ''' a missing value cannot be told apart after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TUAField As Decimal
        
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
        ''' Only a different OtrosCargosR reference notifies. Editing the current instance in place
        ''' raises nothing here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OtrosCargos() As OtrosCargosR
            Get
                Return Me.OtrosCargosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OtrosCargosField, value) <> true) Then
                    Me.OtrosCargosField = value
                    Me.RaisePropertyChanged("OtrosCargos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TUA() As Decimal
            Get
                Return Me.TUAField
            End Get
            Set
                ' Unlike the reference checks, this comparison uses Decimal.Equals, which ignores
                ' scale. If 12.5D is stored and 12.50D is assigned, they compare equal, so the
                ' field keeps 12.5D and no event is raised. Any real numeric change, such as to
                ' 13D, stores the value and notifies.
                If (Me.TUAField.Equals(value) <> true) Then
                    Me.TUAField = value
                    Me.RaisePropertyChanged("TUA")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CFDIRegistroFiscalR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI."& _ 
        "Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CFDIRegistroFiscalR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The namespace literal in the contract attribute is split with string concatenation and
        ''' joined at compile time. The joined string must match the service's namespace exactly, or
        ''' deserialization will not recognize the elements.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Folio is the only declared member of this contract. Data without it leaves Folio as
        ''' Nothing, and any other incoming members go to ExtensionData.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FolioField As String
        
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
        Public Property Folio() As String
            Get
                Return Me.FolioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FolioField, value) <> true) Then
                    Me.FolioField = value
                    Me.RaisePropertyChanged("Folio")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CertificadoDestruccionR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.C"& _ 
        "FDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CertificadoDestruccionR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same extension-data role as the other classes, kept out of binary serialization.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The customs information and the destroyed-vehicle data are separate nested contracts,
        ''' each held by reference. Either one may be Nothing independently of the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionAduaneraField As CertificadoDestruccionInformacionAduaneraR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumFolDesVehField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerieField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VehiculoDestruidoField As CertificadoDestruccionVehiculoDestruidoR
        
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
        Public Property InformacionAduanera() As CertificadoDestruccionInformacionAduaneraR
            Get
                Return Me.InformacionAduaneraField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InformacionAduaneraField, value) <> true) Then
                    Me.InformacionAduaneraField = value
                    Me.RaisePropertyChanged("InformacionAduanera")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element name on the wire is NumFolDesVeh, exactly as the property is named, so its
        ''' spelling must stay as it is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumFolDesVeh() As String
            Get
                Return Me.NumFolDesVehField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumFolDesVehField, value) <> true) Then
                    Me.NumFolDesVehField = value
                    Me.RaisePropertyChanged("NumFolDesVeh")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Serie is an optional string with no checks. Nothing and empty are both passed through as
        ''' given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Serie() As String
            Get
                Return Me.SerieField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SerieField, value) <> true) Then
                    Me.SerieField = value
                    Me.RaisePropertyChanged("Serie")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a new CertificadoDestruccionVehiculoDestruidoR instance notifies. Editing the
        ''' current one's properties does not reach this class's PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VehiculoDestruido() As CertificadoDestruccionVehiculoDestruidoR
            Get
                Return Me.VehiculoDestruidoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VehiculoDestruidoField, value) <> true) Then
                    Me.VehiculoDestruidoField = value
                    Me.RaisePropertyChanged("VehiculoDestruido")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CfdiRelacionadosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Neg"& _ 
        "ocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CfdiRelacionadosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same extension-data role as above. Undeclared members from the service are kept here
        ''' between deserialize and serialize.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The class keeps no link between this array and TipoRelacion, so an array with a Nothing
        ''' or empty TipoRelacion is accepted. The pairing rule, if any, is left to the receiver.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CfdiRelacionadoField() As CfdiRelacionadoR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoRelacionField As String
        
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
        ''' The array is returned as the same instance that is stored, so element edits through the
        ''' getter go straight into this object's data without notification.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CfdiRelacionado() As CfdiRelacionadoR()
            Get
                Return Me.CfdiRelacionadoField
            End Get
            Set
                ' Reference check on the array: reassigning the same array after editing it raises
                ' no event. Assigning a fresh array is the only way to notify.
                If (Object.ReferenceEquals(Me.CfdiRelacionadoField, value) <> true) Then
                    Me.CfdiRelacionadoField = value
                    Me.RaisePropertyChanged("CfdiRelacionado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoRelacion() As String
            Get
                Return Me.TipoRelacionField
            End Get
            Set
                ' TipoRelacion uses the same reference comparison as the other strings, so an
                ' equal string from a different source still counts as a change.
                If (Object.ReferenceEquals(Me.TipoRelacionField, value) <> true) Then
                    Me.TipoRelacionField = value
                    Me.RaisePropertyChanged("TipoRelacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers get the property name strings used by this class's setters, CfdiRelacionado and
        ''' TipoRelacion, and those strings must keep matching the property names.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' As in the other classes, this does nothing when no handlers are attached and is
        ''' Protected so derived classes can report their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
