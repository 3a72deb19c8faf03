' Defines six serializable data contracts: ComercioExterior11R, ConsumoDeCombustiblesR, DivisaR,
' DonatariasR, EmisorR and EstadoDeCuentaCombustibleR. The DataContract attributes fix each
' contract's wire name and namespace no matter what the class is called. Every class follows the
' same pattern: private backing fields, DataMember properties whose setters update the field and
' call RaisePropertyChanged only when the value differs, and an ExtensionData slot that keeps
' unknown elements. A DataContractSerializer reads and writes through those properties, so
' deserializing also runs the setters. Because no handler is attached at that point, no
' PropertyChanged event fires during deserialization.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace wsConexionRemota
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ComercioExterior11R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ComercioExterior11R
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements that the contract does not declare, so they can be written back out
        ''' unchanged. NonSerialized keeps this field out of the Serializable (binary formatter)
        ''' path, and only the data contract serializer fills it, through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing means the certificate value is absent. OptionalField lets a binary stream that
        ''' lacks this field deserialize without an error, leaving Nothing here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CertificadoOrigenField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveDePedimentoField As String
        
        ''' <summary>
        ''' The array is stored and returned by reference. A caller that replaces an element of the
        ''' returned array changes this object directly, and no PropertyChanged is raised.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DestinatarioField() As ComercioExteriorDestinatario11R
        
        ''' <summary>
        ''' Reference to a nested contract object. Changes made inside that object raise its own
        ''' PropertyChanged events, not this class's event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmisorField As ComercioExteriorEmisor11R
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IncotermField As String
        
        ''' <summary>
        ''' Like Destinatario, this array is shared with whoever set or read it, so element edits
        ''' bypass change notification.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MercanciasField() As ComercioExteriorMercancia11R
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MotivoTrasladoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumCertificadoOrigenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroExportadorConfiableField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ObservacionesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PropietarioField() As ComercioExteriorPropietario11R
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReceptorField As ComercioExteriorReceptor11R
        
        ''' <summary>
        ''' Nullable like CertificadoOrigen, so an unset value serializes as a nil element rather
        ''' than as zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubdivisionField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable decimal, so a rate of zero and a missing rate stay distinguishable: 0D versus
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoCambioUSDField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoOperacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalUSDField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Browsable(False) hides this member from property grids. The setter has no equality check
        ''' and raises no event, because the serializer alone is expected to assign it while
        ''' reading.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember with no Name uses the property name itself as the element name, so renaming
        ''' the property changes what goes over the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CertificadoOrigen As System.Nullable(Of Integer)
            Get
                Return Me.CertificadoOrigenField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and Nothing versus a value as
                ' different. For example, setting Nothing when the field is Nothing raises no
                ' event, but setting 0 when the field is Nothing stores 0 and raises
                ' "CertificadoOrigen".
                If (Me.CertificadoOrigenField.Equals(value) <> true) Then
                    Me.CertificadoOrigenField = value
                    Me.RaisePropertyChanged("CertificadoOrigen")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClaveDePedimento As String
            Get
                Return Me.ClaveDePedimentoField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning a string equal in
                ' text but built as a separate instance (for example from concatenation) still
                ' overwrites the field and raises the event. Assigning the very same instance does
                ' neither.
                If (Object.ReferenceEquals(Me.ClaveDePedimentoField, value) <> true) Then
                    Me.ClaveDePedimentoField = value
                    Me.RaisePropertyChanged("ClaveDePedimento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Destinatario As ComercioExteriorDestinatario11R()
            Get
                Return Me.DestinatarioField
            End Get
            Set
                ' Only the array reference is compared. A new array holding the same elements
                ' counts as a change and raises "Destinatario".
                If (Object.ReferenceEquals(Me.DestinatarioField, value) <> true) Then
                    Me.DestinatarioField = value
                    Me.RaisePropertyChanged("Destinatario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Emisor As ComercioExteriorEmisor11R
            Get
                Return Me.EmisorField
            End Get
            Set
                ' Reference comparison again: a different Emisor instance with identical contents
                ' replaces the old one and notifies.
                If (Object.ReferenceEquals(Me.EmisorField, value) <> true) Then
                    Me.EmisorField = value
                    Me.RaisePropertyChanged("Emisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Incoterm As String
            Get
                Return Me.IncotermField
            End Get
            Set
                ' Same reference-based string test as ClaveDePedimento. Subscribers may therefore
                ' see repeated notifications for an unchanged text value.
                If (Object.ReferenceEquals(Me.IncotermField, value) <> true) Then
                    Me.IncotermField = value
                    Me.RaisePropertyChanged("Incoterm")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mercancias As ComercioExteriorMercancia11R()
            Get
                Return Me.MercanciasField
            End Get
            Set
                ' Replacing the whole array is the only way this setter notices a change to the
                ' goods list.
                If (Object.ReferenceEquals(Me.MercanciasField, value) <> true) Then
                    Me.MercanciasField = value
                    Me.RaisePropertyChanged("Mercancias")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MotivoTraslado As String
            Get
                Return Me.MotivoTrasladoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MotivoTrasladoField, value) <> true) Then
                    Me.MotivoTrasladoField = value
                    Me.RaisePropertyChanged("MotivoTraslado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumCertificadoOrigen As String
            Get
                Return Me.NumCertificadoOrigenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumCertificadoOrigenField, value) <> true) Then
                    Me.NumCertificadoOrigenField = value
                    Me.RaisePropertyChanged("NumCertificadoOrigen")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroExportadorConfiable As String
            Get
                Return Me.NumeroExportadorConfiableField
            End Get
            Set
                ' The property name passed to RaisePropertyChanged must match the property
                ' exactly, or bound listeners will ignore the notification.
                If (Object.ReferenceEquals(Me.NumeroExportadorConfiableField, value) <> true) Then
                    Me.NumeroExportadorConfiableField = value
                    Me.RaisePropertyChanged("NumeroExportadorConfiable")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Observaciones As String
            Get
                Return Me.ObservacionesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ObservacionesField, value) <> true) Then
                    Me.ObservacionesField = value
                    Me.RaisePropertyChanged("Observaciones")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Propietario As ComercioExteriorPropietario11R()
            Get
                Return Me.PropietarioField
            End Get
            Set
                ' Follows the same array-reference rule as Destinatario and Mercancias.
                If (Object.ReferenceEquals(Me.PropietarioField, value) <> true) Then
                    Me.PropietarioField = value
                    Me.RaisePropertyChanged("Propietario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Receptor As ComercioExteriorReceptor11R
            Get
                Return Me.ReceptorField
            End Get
            Set
                ' Setting Nothing when a receiver is present counts as a change and raises
                ' "Receptor". Setting Nothing twice raises it once.
                If (Object.ReferenceEquals(Me.ReceptorField, value) <> true) Then
                    Me.ReceptorField = value
                    Me.RaisePropertyChanged("Receptor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Subdivision As System.Nullable(Of Integer)
            Get
                Return Me.SubdivisionField
            End Get
            Set
                ' Same nullable comparison as CertificadoOrigen: Nothing to 5 notifies, 5 to 5
                ' does not.
                If (Me.SubdivisionField.Equals(value) <> true) Then
                    Me.SubdivisionField = value
                    Me.RaisePropertyChanged("Subdivision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoCambioUSD As System.Nullable(Of Decimal)
            Get
                Return Me.TipoCambioUSDField
            End Get
            Set
                ' Decimal equality ignores scale. If the field holds 18.50D and 18.5D is assigned,
                ' Equals returns True, so the field keeps 18.50D (and its two-digit scale) and no
                ' event fires.
                If (Me.TipoCambioUSDField.Equals(value) <> true) Then
                    Me.TipoCambioUSDField = value
                    Me.RaisePropertyChanged("TipoCambioUSD")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoOperacion As String
            Get
                Return Me.TipoOperacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoOperacionField, value) <> true) Then
                    Me.TipoOperacionField = value
                    Me.RaisePropertyChanged("TipoOperacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalUSD As System.Nullable(Of Decimal)
            Get
                Return Me.TotalUSDField
            End Get
            Set
                ' Same scale-insensitive comparison as TipoCambioUSD. A total of 100.00D is left
                ' untouched when 100D is assigned.
                If (Me.TotalUSDField.Equals(value) <> true) Then
                    Me.TotalUSDField = value
                    Me.RaisePropertyChanged("TotalUSD")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with the hidden field PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly to find the subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Callers pass the property name as a literal string. Protected access lets a derived
        ''' class raise notifications for its own members through the same path.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler removed by another thread
            ' after the null test cannot leave a null reference at the invocation below.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, the call does nothing. Deserialized objects start in this
            ' state.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance, and the args carry only the property name, not the
                ' old or new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConsumoDeCombustiblesR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ConsumoDeCombustiblesR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives the unknown elements of a fuel-consumption payload, just as in
        ''' ComercioExterior11R.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Array of concept lines, stored by reference. Editing its elements does not notify.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConceptosField() As ConceptoConsumoDeCombustiblesR
        
        ''' <summary>
        ''' Nullable here, so a missing subtotal stays Nothing. Total below is not nullable and
        ''' always holds a number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubTotalField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Plain Decimal with a default of 0D. It is always written on serialization, and an
        ''' incoming payload without Total leaves 0D. OptionalField only affects the binary
        ''' formatter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalField As Decimal
        
        ''' <summary>
        ''' Lower-case name: the data member element is "numeroDeCuenta". XML names are
        ''' case-sensitive, so this does not match the "NumeroDeCuenta" member of
        ''' EstadoDeCuentaCombustibleR.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numeroDeCuentaField As String
        
        ''' <summary>
        ''' Also lower-case on the wire ("tipoOperacion"), unlike the "TipoOperacion" member of
        ''' DivisaR and EstadoDeCuentaCombustibleR.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tipoOperacionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Conceptos As ConceptoConsumoDeCombustiblesR()
            Get
                Return Me.ConceptosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ConceptosField, value) <> true) Then
                    Me.ConceptosField = value
                    Me.RaisePropertyChanged("Conceptos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SubTotal As System.Nullable(Of Decimal)
            Get
                Return Me.SubTotalField
            End Get
            Set
                ' A change from Nothing to 0D notifies, because Nullable Equals separates a
                ' missing value from zero.
                If (Me.SubTotalField.Equals(value) <> true) Then
                    Me.SubTotalField = value
                    Me.RaisePropertyChanged("SubTotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Total As Decimal
            Get
                Return Me.TotalField
            End Get
            Set
                ' Decimal.Equals compares numeric value only, so changing 0D to 0.00D leaves the
                ' field as 0D and raises nothing.
                If (Me.TotalField.Equals(value) <> true) Then
                    Me.TotalField = value
                    Me.RaisePropertyChanged("Total")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numeroDeCuenta As String
            Get
                Return Me.numeroDeCuentaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.numeroDeCuentaField, value) <> true) Then
                    Me.numeroDeCuentaField = value
                    ' The event name keeps the property's lower-case spelling, and listeners must
                    ' match it exactly.
                    Me.RaisePropertyChanged("numeroDeCuenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tipoOperacion As String
            Get
                Return Me.tipoOperacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.tipoOperacionField, value) <> true) Then
                    Me.tipoOperacionField = value
                    Me.RaisePropertyChanged("tipoOperacion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class carries its own copy of this helper and event, so subscribing to one object
        ''' never receives another object's changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DivisaR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DivisaR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps any extra elements of a currency payload, which declares only one member of its
        ''' own.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The only declared member of DivisaR. Everything else sent under this contract ends up in
        ''' ExtensionData.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoOperacionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoOperacion As String
            Get
                Return Me.TipoOperacionField
            End Get
            Set
                ' Same reference-based string comparison as the other string properties.
                If (Object.ReferenceEquals(Me.TipoOperacionField, value) <> true) Then
                    Me.TipoOperacionField = value
                    Me.RaisePropertyChanged("TipoOperacion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DonatariasR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DonatariasR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Carries unknown elements of a donee payload through a read-then-write cycle.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Non-nullable Date, so an object that was never assigned a date holds Date.MinValue and
        ''' serializes it, not an absent element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaAutorizacionField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LeyendaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoAutorizacionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaAutorizacion As Date
            Get
                Return Me.FechaAutorizacionField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. Assigning the same ticks
                ' marked Utc over a Local value leaves the old Kind in place and raises no event.
                If (Me.FechaAutorizacionField.Equals(value) <> true) Then
                    Me.FechaAutorizacionField = value
                    Me.RaisePropertyChanged("FechaAutorizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Leyenda As String
            Get
                Return Me.LeyendaField
            End Get
            Set
                ' A legend string with the same text but a different instance still counts as a
                ' change.
                If (Object.ReferenceEquals(Me.LeyendaField, value) <> true) Then
                    Me.LeyendaField = value
                    Me.RaisePropertyChanged("Leyenda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NoAutorizacion As String
            Get
                Return Me.NoAutorizacionField
            End Get
            Set
                ' Reference comparison again: assigning the same text as a separate string
                ' instance re-raises "NoAutorizacion".
                If (Object.ReferenceEquals(Me.NoAutorizacionField, value) <> true) Then
                    Me.NoAutorizacionField = value
                    Me.RaisePropertyChanged("NoAutorizacion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EmisorR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class EmisorR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Preserves extra issuer elements that this two-member contract does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing is allowed and distinct from any text. Going from Nothing to a string, or back,
        ''' raises "Nombre".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RegimenFiscalField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre As String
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
        Public Property RegimenFiscal As String
            Get
                Return Me.RegimenFiscalField
            End Get
            Set
                ' Same reference-based change test as Nombre.
                If (Object.ReferenceEquals(Me.RegimenFiscalField, value) <> true) Then
                    Me.RegimenFiscalField = value
                    Me.RaisePropertyChanged("RegimenFiscal")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical to the helper in the other classes: it reads PropertyChangedEvent into a local
        ''' and invokes it only when handlers exist.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EstadoDeCuentaCombustibleR", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Partial Public Class EstadoDeCuentaCombustibleR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds unknown elements of an account-statement payload for round-tripping.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Array of statement concept lines, exposed by reference like the other arrays here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConceptosField() As EstadoDeCuentaCombustibleConceptoEstadoDeCuentaCombustibleR
        
        ''' <summary>
        ''' Pascal-case name, so the element is "NumeroDeCuenta". A payload using the lower-case
        ''' spelling of ConsumoDeCombustiblesR would not bind to this member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroDeCuentaField As String
        
        ''' <summary>
        ''' Non-nullable here, unlike the nullable SubTotal of ConsumoDeCombustiblesR: an unset
        ''' subtotal reads and serializes as 0D.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubTotalField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoOperacionField As String
        
        ''' <summary>
        ''' Defaults to 0D and is always written, like SubTotal.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalField As Decimal
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Conceptos As EstadoDeCuentaCombustibleConceptoEstadoDeCuentaCombustibleR()
            Get
                Return Me.ConceptosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ConceptosField, value) <> true) Then
                    Me.ConceptosField = value
                    Me.RaisePropertyChanged("Conceptos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroDeCuenta As String
            Get
                Return Me.NumeroDeCuentaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumeroDeCuentaField, value) <> true) Then
                    Me.NumeroDeCuentaField = value
                    Me.RaisePropertyChanged("NumeroDeCuenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SubTotal As Decimal
            Get
                Return Me.SubTotalField
            End Get
            Set
                ' The scale-insensitive Decimal comparison applies: 250.0D over 250D raises
                ' nothing and keeps 250D.
                If (Me.SubTotalField.Equals(value) <> true) Then
                    Me.SubTotalField = value
                    Me.RaisePropertyChanged("SubTotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoOperacion As String
            Get
                Return Me.TipoOperacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoOperacionField, value) <> true) Then
                    Me.TipoOperacionField = value
                    Me.RaisePropertyChanged("TipoOperacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Total As Decimal
            Get
                Return Me.TotalField
            End Get
            Set
                ' A value of 0D assigned to a fresh instance raises no event, because the default
                ' is already 0D.
                If (Me.TotalField.Equals(value) <> true) Then
                    Me.TotalField = value
                    Me.RaisePropertyChanged("Total")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper, so binding code can treat every contract in this namespace the
        ''' same way.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
