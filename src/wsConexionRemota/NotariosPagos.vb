' Defines four data classes that carry personal and payment records between this program and a
' remote service through the DataContractSerializer. Each class is matched to the service's
' messages by the contract name and namespace URI on its attribute. PagosPagoR holds one payment
' and links to a PagosPagoImpuestosR for its taxes and to an array of related-document records.
' DatosUnEnajenanteR and DatosEnajenanteCopSCR carry identity fields, and the second adds a
' decimal share. Each class keeps unknown incoming elements in ExtensionData and raises
' PropertyChanged from a data-member setter only when the stored value differs; none of them
' validates or formats values.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace wsConexionRemota
    
    ''' <summary>
    ''' The serializer matches this class to incoming XML only by the Name and Namespace given in
    ''' the contract attribute. Renaming the Visual Basic class leaves the wire format unchanged,
    ''' but editing either attribute value stops it matching the service's messages.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosUnEnajenanteR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class DatosUnEnajenanteR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps elements the serializer read from a message but could not map to any member, so
        ''' they are written back on the next serialization. NonSerialized leaves it out of
        ''' formatter-based serialization under the Serializable attribute, so that path drops the
        ''' extra data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream without this field,
        ''' leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoMaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoPaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CURPField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        ''' <summary>
        ''' Hidden from property grids; callers should pass this through untouched, because the
        ''' serializer alone fills it and writes it back.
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
        ''' DataMember with no Name uses the property name as the element name. With no Order,
        ''' members are written alphabetically, which matches the declaration order here. Nothing is
        ''' still written, as a nil element, because EmitDefaultValue defaults to true.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApellidoMaterno() As String
            Get
                Return Me.ApellidoMaternoField
            End Get
            Set
                ' ReferenceEquals compares string identity, not text. Assigning a different String
                ' instance with the same characters stores it and raises PropertyChanged.
                ' Reassigning the very same instance, or Nothing over Nothing, changes nothing.
                If (Object.ReferenceEquals(Me.ApellidoMaternoField, value) <> true) Then
                    Me.ApellidoMaternoField = value
                    ' The event fires after the field is updated, so a handler that reads
                    ' ApellidoMaterno sees the new value.
                    Me.RaisePropertyChanged("ApellidoMaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApellidoPaterno() As String
            Get
                Return Me.ApellidoPaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> true) Then
                    Me.ApellidoPaternoField = value
                    Me.RaisePropertyChanged("ApellidoPaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CURP() As String
            Get
                Return Me.CURPField
            End Get
            Set
                ' Same identity rule as the other strings: an empty string replacing Nothing
                ' counts as a change, because the two references differ.
                If (Object.ReferenceEquals(Me.CURPField, value) <> true) Then
                    Me.CURPField = value
                    Me.RaisePropertyChanged("CURP")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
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
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer fills data members through these setters, so the event is raised once per
        ''' member as a message is read. On a freshly created object nothing is subscribed yet, so
        ''' those raises reach no handler.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter funnels through here. In Visual Basic, RaiseEvent with no subscribers does
        ''' nothing, so no null check is needed. It is Protected so a derived class can announce
        ''' changes to its own members under the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the same identity fields as DatosUnEnajenanteR plus a Porcentaje share. The two
    ''' classes have no common base, so a change to one shape does not carry over to the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosEnajenanteCopSCR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class DatosEnajenanteCopSCR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoMaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoPaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CURPField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        ''' <summary>
        ''' Plain Decimal, not nullable, so a message without Porcentaje leaves it at 0 and a zero
        ''' share cannot be told from a missing one. Because EmitDefaultValue is on, 0 is still
        ''' sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PorcentajeField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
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
        Public Property ApellidoMaterno() As String
            Get
                Return Me.ApellidoMaternoField
            End Get
            Set
                ' Compares references like the string setters in DatosUnEnajenanteR; two
                ' separately built strings with equal text count as different.
                If (Object.ReferenceEquals(Me.ApellidoMaternoField, value) <> true) Then
                    Me.ApellidoMaternoField = value
                    Me.RaisePropertyChanged("ApellidoMaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApellidoPaterno() As String
            Get
                Return Me.ApellidoPaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> true) Then
                    Me.ApellidoPaternoField = value
                    Me.RaisePropertyChanged("ApellidoPaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CURP() As String
            Get
                Return Me.CURPField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CURPField, value) <> true) Then
                    Me.CURPField = value
                    Me.RaisePropertyChanged("CURP")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Porcentaje() As Decimal
            Get
                Return Me.PorcentajeField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With 1.0 stored,
                ' setting 1.00 counts as equal, so the field keeps 1.0 and no event fires. Setting
                ' 1.01 replaces it and raises Porcentaje.
                If (Me.PorcentajeField.Equals(value) <> true) Then
                    Me.PorcentajeField = value
                    Me.RaisePropertyChanged("Porcentaje")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its property name as a string literal. Renaming a property without
        ''' editing its literal leaves handlers keyed on the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one payment record: account, bank and operation data as strings, a nullable exchange
    ''' rate, the tax block in Impuestos and the related documents in DoctoRelacionado. Most values,
    ''' including Monto and FechaPago, are plain text, so number and date formats are set by whoever
    ''' fills them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PagosPagoR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class PagosPagoR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' CadPago, CertPago, SelloPago and TipoCadPago are each stored as opaque text, with no
        ''' check linking one to another.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CadPagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CertPagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CtaBeneficiarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CtaOrdenanteField As String
        
        ''' <summary>
        ''' Stores an array reference. Setting DoctoRelacionado keeps the caller's array itself, so
        ''' later edits by the caller to its elements show through here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DoctoRelacionadoField() As PagosPagoDoctoRelacionadoR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaPagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FormaDePagoPField As String
        
        ''' <summary>
        ''' Nested tax block for this payment. Nothing means no block, and it is then written as a
        ''' nil element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImpuestosField As PagosPagoImpuestosR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MonedaPField As String
        
        ''' <summary>
        ''' The amount is kept as a String, unlike TipoCambioP. Any text is accepted, so its numeric
        ''' format must be settled before it goes on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MontoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NomBancoOrdExtField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumOperacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RfcEmisorCtaBenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RfcEmisorCtaOrdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SelloPagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoCadPagoField As String
        
        ''' <summary>
        ''' Nullable, so a missing exchange rate stays Nothing instead of turning into 0, which
        ''' differs from Porcentaje in DatosEnajenanteCopSCR.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoCambioPField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Same pass-through role as ExtensionData in the identity classes; unmapped elements from
        ''' a payment message are kept here.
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
        Public Property CadPago() As String
            Get
                Return Me.CadPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CadPagoField, value) <> true) Then
                    Me.CadPagoField = value
                    Me.RaisePropertyChanged("CadPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CertPago() As String
            Get
                Return Me.CertPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CertPagoField, value) <> true) Then
                    Me.CertPagoField = value
                    Me.RaisePropertyChanged("CertPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CtaBeneficiario() As String
            Get
                Return Me.CtaBeneficiarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CtaBeneficiarioField, value) <> true) Then
                    Me.CtaBeneficiarioField = value
                    Me.RaisePropertyChanged("CtaBeneficiario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CtaOrdenante() As String
            Get
                Return Me.CtaOrdenanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CtaOrdenanteField, value) <> true) Then
                    Me.CtaOrdenanteField = value
                    Me.RaisePropertyChanged("CtaOrdenante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DoctoRelacionado() As PagosPagoDoctoRelacionadoR()
            Get
                Return Me.DoctoRelacionadoField
            End Get
            Set
                ' Assigning a new array with the same elements still raises DoctoRelacionado.
                ' Changing DoctoRelacionado(i) in place raises nothing, because the array
                ' reference is unchanged.
                If (Object.ReferenceEquals(Me.DoctoRelacionadoField, value) <> true) Then
                    Me.DoctoRelacionadoField = value
                    Me.RaisePropertyChanged("DoctoRelacionado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaPago() As String
            Get
                Return Me.FechaPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaPagoField, value) <> true) Then
                    Me.FechaPagoField = value
                    Me.RaisePropertyChanged("FechaPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FormaDePagoP() As String
            Get
                Return Me.FormaDePagoPField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FormaDePagoPField, value) <> true) Then
                    Me.FormaDePagoPField = value
                    Me.RaisePropertyChanged("FormaDePagoP")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Impuestos() As PagosPagoImpuestosR
            Get
                Return Me.ImpuestosField
            End Get
            Set
                ' Replacing Impuestos with another object raises the event. This class does not
                ' subscribe to the nested object's own PropertyChanged, so edits inside that
                ' object are not reported here.
                If (Object.ReferenceEquals(Me.ImpuestosField, value) <> true) Then
                    Me.ImpuestosField = value
                    Me.RaisePropertyChanged("Impuestos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MonedaP() As String
            Get
                Return Me.MonedaPField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MonedaPField, value) <> true) Then
                    Me.MonedaPField = value
                    Me.RaisePropertyChanged("MonedaP")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Monto() As String
            Get
                Return Me.MontoField
            End Get
            Set
                ' Comparison is by reference, not by text or number. "10.00" and "10.0" are stored
                ' as different values even though they denote the same amount.
                If (Object.ReferenceEquals(Me.MontoField, value) <> true) Then
                    Me.MontoField = value
                    Me.RaisePropertyChanged("Monto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NomBancoOrdExt() As String
            Get
                Return Me.NomBancoOrdExtField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NomBancoOrdExtField, value) <> true) Then
                    Me.NomBancoOrdExtField = value
                    Me.RaisePropertyChanged("NomBancoOrdExt")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumOperacion() As String
            Get
                Return Me.NumOperacionField
            End Get
            Set
                ' Same reference rule as the other string members. Setting the same operation
                ' number from a newly built string raises NumOperacion again.
                If (Object.ReferenceEquals(Me.NumOperacionField, value) <> true) Then
                    Me.NumOperacionField = value
                    Me.RaisePropertyChanged("NumOperacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RfcEmisorCtaBen() As String
            Get
                Return Me.RfcEmisorCtaBenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RfcEmisorCtaBenField, value) <> true) Then
                    Me.RfcEmisorCtaBenField = value
                    Me.RaisePropertyChanged("RfcEmisorCtaBen")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RfcEmisorCtaOrd() As String
            Get
                Return Me.RfcEmisorCtaOrdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RfcEmisorCtaOrdField, value) <> true) Then
                    Me.RfcEmisorCtaOrdField = value
                    Me.RaisePropertyChanged("RfcEmisorCtaOrd")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SelloPago() As String
            Get
                Return Me.SelloPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SelloPagoField, value) <> true) Then
                    Me.SelloPagoField = value
                    Me.RaisePropertyChanged("SelloPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoCadPago() As String
            Get
                Return Me.TipoCadPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoCadPagoField, value) <> true) Then
                    Me.TipoCadPagoField = value
                    Me.RaisePropertyChanged("TipoCadPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoCambioP() As System.Nullable(Of Decimal)
            Get
                Return Me.TipoCambioPField
            End Get
            Set
                ' Nullable Equals treats Nothing as equal to Nothing and never equal to a value,
                ' and it compares two values numerically. Going from Nothing to 0 therefore raises
                ' TipoCambioP, while going from 17.5 to 17.50 does not and keeps 17.5.
                If (Me.TipoCambioPField.Equals(value) <> true) Then
                    Me.TipoCambioPField = value
                    Me.RaisePropertyChanged("TipoCambioP")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all seventeen data-member setters of this class. The event name and arguments
        ''' follow INotifyPropertyChanged, so binding code can refresh just the named property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Tax block of a PagosPagoR, with two arrays for retentions and transfers and a nullable total
    ''' for each. The totals are stored as given; they are not computed from the arrays or checked
    ''' against them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PagosPagoImpuestosR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class PagosPagoImpuestosR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing and an empty array are distinct states here, and the serializer writes them
        ''' differently: a nil element versus an empty one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RetencionesField() As PagosPagoImpuestosRetencionR
        
        ''' <summary>
        ''' Nullable, so a missing total stays Nothing and is distinct from a total of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalImpuestosRetenidosField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalImpuestosTrasladadosField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TrasladosField() As PagosPagoImpuestosTrasladoR
        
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
        Public Property Retenciones() As PagosPagoImpuestosRetencionR()
            Get
                Return Me.RetencionesField
            End Get
            Set
                ' Only swapping in a different array is reported. Filling or editing the current
                ' array's slots raises nothing.
                If (Object.ReferenceEquals(Me.RetencionesField, value) <> true) Then
                    Me.RetencionesField = value
                    Me.RaisePropertyChanged("Retenciones")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalImpuestosRetenidos() As System.Nullable(Of Decimal)
            Get
                Return Me.TotalImpuestosRetenidosField
            End Get
            Set
                ' With Nothing stored, assigning 0 raises TotalImpuestosRetenidos. Assigning
                ' Nothing again, or 0.00 after 0, does not.
                If (Me.TotalImpuestosRetenidosField.Equals(value) <> true) Then
                    Me.TotalImpuestosRetenidosField = value
                    Me.RaisePropertyChanged("TotalImpuestosRetenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalImpuestosTrasladados() As System.Nullable(Of Decimal)
            Get
                Return Me.TotalImpuestosTrasladadosField
            End Get
            Set
                ' Same value rule as TotalImpuestosRetenidos. This total is not updated when
                ' Traslados changes, so callers must keep the two consistent themselves.
                If (Me.TotalImpuestosTrasladadosField.Equals(value) <> true) Then
                    Me.TotalImpuestosTrasladadosField = value
                    Me.RaisePropertyChanged("TotalImpuestosTrasladados")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Traslados() As PagosPagoImpuestosTrasladoR()
            Get
                Return Me.TrasladosField
            End Get
            Set
                ' Same reference rule as Retenciones: a new array instance is a change even if it
                ' holds the same elements.
                If (Object.ReferenceEquals(Me.TrasladosField, value) <> true) Then
                    Me.TrasladosField = value
                    Me.RaisePropertyChanged("Traslados")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised on this instance only. Because PagosPagoR does not subscribe to it, a handler
            ' on the owning payment never sees these tax-block changes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
