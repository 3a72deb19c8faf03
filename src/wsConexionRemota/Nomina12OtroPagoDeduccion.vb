' Defines six serializable data contract classes that carry values across a service boundary.
' OtroPagoNomina12R holds one CompensacionSaldosAFavorR and one SubsidioAlEmpleoR through
' reference properties, and no class in this file references the other three. Each class follows
' one pattern: a private backing field per member, a public property marked DataMember that the
' DataContractSerializer reads and writes, and an ExtensionData slot that keeps incoming elements
' the class does not declare, so they survive a read-then-write round trip. Every data member
' setter compares the new value with the stored one, and only on a difference assigns it and then
' raises PropertyChanged. No property validates input, so Nothing strings, Nothing children and
' any Decimal or Short are stored as given.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace wsConexionRemota
    
    ''' <summary>
    ''' The Name and Namespace in DataContract fix the XML element name and namespace the serializer
    ''' expects, so both must match what the remote side sends. Renaming the VB class alone does not
    ''' change the contract, because Name is pinned here. Serializable also allows formatter-based
    ''' serialization, where the field attributes below take effect. DebuggerStepThrough makes the
    ''' debugger step over these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="OtroPagoNomina12R", [Namespace]:="http://schemas.datacontract.org/2004/07/ELBEVEL.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class OtroPagoNomina12R
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized makes formatter-based serialization skip this field, so a formatter copy
        ''' comes back with it as Nothing. Unknown elements are preserved only through
        ''' DataContractSerializer round trips.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream without this field,
        ''' leaving it at its default instead of throwing; every field below carries the same
        ''' attribute.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        ''' <summary>
        ''' Holds a reference to a child object, not a copy. If one instance is assigned to two
        ''' parents, both parents see any edits made to it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompensacionSaldosAFavorRField As CompensacionSaldosAFavorR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConceptoField As String
        
        ''' <summary>
        ''' A non-nullable Decimal, so an unset amount reads as 0 and cannot be told apart from an
        ''' explicit zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubsidioAlEmpleoRField As SubsidioAlEmpleoR
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoOtroPagoField As String
        
        ''' <summary>
        ''' Browsable(false) hides this slot from property grids. Unlike the data members, its
        ''' setter assigns without comparing or notifying, so replacing it never raises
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
        ''' DataMember without a Name uses the property name as the element name, so renaming this
        ''' property renames the wire element. With no Order given, the serializer writes members
        ''' alphabetically rather than in declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' ReferenceEquals compares string identity, not text. A different String instance
                ' with the same characters still counts as a change and raises PropertyChanged,
                ' while assigning Nothing over Nothing does not.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    ' The event fires after the field is updated, so a handler that reads Clave
                    ' sees the new value.
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The property and its type share the name CompensacionSaldosAFavorR. In a type position
        ''' such as As CompensacionSaldosAFavorR the name means the class, and in an expression
        ''' inside this class it means the property, so renaming either needs care.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompensacionSaldosAFavorR() As CompensacionSaldosAFavorR
            Get
                Return Me.CompensacionSaldosAFavorRField
            End Get
            Set
                ' This is a reference comparison. Changing the existing child in place raises
                ' nothing on this object; only swapping in another instance or Nothing does.
                If (Object.ReferenceEquals(Me.CompensacionSaldosAFavorRField, value) <> true) Then
                    Me.CompensacionSaldosAFavorRField = value
                    Me.RaisePropertyChanged("CompensacionSaldosAFavorR")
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
        Public Property Importe() As Decimal
            Get
                Return Me.ImporteField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With 10.5 stored,
                ' assigning 10.50 counts as no change, so the field keeps 10.5 with one decimal
                ' place and no event is raised.
                If (Me.ImporteField.Equals(value) <> true) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SubsidioAlEmpleoR() As SubsidioAlEmpleoR
            Get
                Return Me.SubsidioAlEmpleoRField
            End Get
            Set
                ' Assigning Nothing detaches the subsidy child and raises PropertyChanged.
                ' Assigning the same instance again raises nothing.
                If (Object.ReferenceEquals(Me.SubsidioAlEmpleoRField, value) <> true) Then
                    Me.SubsidioAlEmpleoRField = value
                    Me.RaisePropertyChanged("SubsidioAlEmpleoR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoOtroPago() As String
            Get
                Return Me.TipoOtroPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoOtroPagoField, value) <> true) Then
                    Me.TipoOtroPagoField = value
                    Me.RaisePropertyChanged("TipoOtroPago")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' If nothing has subscribed, RaiseEvent does nothing, so the setters behave the same
        ''' before any binding exists.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. The name
        ''' passed in is not checked against any real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same shape as OtroPagoNomina12R, without the two child references and with
    ''' TipoDeduccion in place of TipoOtroPago. The classes share no code, so a change to the setter
    ''' pattern must be repeated in each.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DeduccionNomina12R", [Namespace]:="http://schemas.datacontract.org/2004/07/ELBEVEL.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class DeduccionNomina12R
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConceptoField As String
        
        ''' <summary>
        ''' Stored exactly as assigned, with no rounding here, so 12.345 is kept and serialized as
        ''' 12.345.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoDeduccionField As String
        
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
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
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
        Public Property Importe() As Decimal
            Get
                Return Me.ImporteField
            End Get
            Set
                ' The same value comparison as in OtroPagoNomina12R: 0 and 0.00 compare equal, so
                ' neither replaces the other once stored.
                If (Me.ImporteField.Equals(value) <> true) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoDeduccion() As String
            Get
                Return Me.TipoDeduccionField
            End Get
            Set
                ' String identity again: a fresh instance with identical text still raises
                ' PropertyChanged for TipoDeduccion.
                If (Object.ReferenceEquals(Me.TipoDeduccionField, value) <> true) Then
                    Me.TipoDeduccionField = value
                    Me.RaisePropertyChanged("TipoDeduccion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the plain Decimal amounts elsewhere in this file, MontoRecursoPropio is Nullable(Of
    ''' Decimal), so Nothing, meaning not set, and zero are distinct states.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EntidadSNCFR", [Namespace]:="http://schemas.datacontract.org/2004/07/ELBEVEL.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class EntidadSNCFR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MontoRecursoPropioField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrigenRecursoField As String
        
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
        Public Property MontoRecursoPropio() As System.Nullable(Of Decimal)
            Get
                Return Me.MontoRecursoPropioField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and Nothing versus 0 as
                ' different. Going from Nothing to 0 raises PropertyChanged, while going from 0 to
                ' 0.0 does not, because the wrapped Decimal comparison ignores scale.
                If (Me.MontoRecursoPropioField.Equals(value) <> true) Then
                    Me.MontoRecursoPropioField = value
                    Me.RaisePropertyChanged("MontoRecursoPropio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrigenRecurso() As String
            Get
                Return Me.OrigenRecursoField
            End Get
            Set
                ' An unset OrigenRecurso stays Nothing. No check ties its presence to whether
                ' MontoRecursoPropio has a value.
                If (Object.ReferenceEquals(Me.OrigenRecursoField, value) <> true) Then
                    Me.OrigenRecursoField = value
                    Me.RaisePropertyChanged("OrigenRecurso")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reached through OtroPagoNomina12R.CompensacionSaldosAFavorR. Its PropertyChanged event is
    ''' separate from the parent's, so a listener on the parent does not hear changes made inside
    ''' this object.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompensacionSaldosAFavorR", [Namespace]:="http://schemas.datacontract.org/2004/07/ELBEVEL.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class CompensacionSaldosAFavorR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Short, so it holds -32768 to 32767 and reads 0 when unset. The ñ in the property name
        ''' becomes part of the serialized element name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AñoField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RemanenteSalFavField As Decimal
        
        ''' <summary>
        ''' Nothing enforces a relation between SaldoAFavor and RemanenteSalFav. Each can be set on
        ''' its own, including to a negative value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoAFavorField As Decimal
        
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
        Public Property Año() As Short
            Get
                Return Me.AñoField
            End Get
            Set
                ' Short.Equals compares by value, so writing the current year again raises no
                ' event.
                If (Me.AñoField.Equals(value) <> true) Then
                    Me.AñoField = value
                    Me.RaisePropertyChanged("Año")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RemanenteSalFav() As Decimal
            Get
                Return Me.RemanenteSalFavField
            End Get
            Set
                If (Me.RemanenteSalFavField.Equals(value) <> true) Then
                    Me.RemanenteSalFavField = value
                    Me.RaisePropertyChanged("RemanenteSalFav")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SaldoAFavor() As Decimal
            Get
                Return Me.SaldoAFavorField
            End Get
            Set
                If (Me.SaldoAFavorField.Equals(value) <> true) Then
                    Me.SaldoAFavorField = value
                    Me.RaisePropertyChanged("SaldoAFavor")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A single-member contract reached through OtroPagoNomina12R.SubsidioAlEmpleoR. A Nothing
    ''' reference there and an instance whose SubsidioCausado is 0 are different states and
    ''' serialize differently.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SubsidioAlEmpleoR", [Namespace]:="http://schemas.datacontract.org/2004/07/ELBEVEL.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class SubsidioAlEmpleoR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubsidioCausadoField As Decimal
        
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
        Public Property SubsidioCausado() As Decimal
            Get
                Return Me.SubsidioCausadoField
            End Get
            Set
                ' Uses the same scale-insensitive Decimal check: with 250 stored, assigning 250.00
                ' leaves 250 in place.
                If (Me.SubsidioCausadoField.Equals(value) <> true) Then
                    Me.SubsidioCausadoField = value
                    Me.RaisePropertyChanged("SubsidioCausado")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Mixes two non-nullable Decimals, which read 0 when unset, with three Nullable(Of Decimal)
    ''' members that stay Nothing until assigned. Nothing here requires any particular combination
    ''' of them to be filled.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="JubilacionPensionRetiroR", [Namespace]:="http://schemas.datacontract.org/2004/07/ELBEVEL.V33.CFDI.Negocios"),  _
     System.SerializableAttribute()>  _
    Public Class JubilacionPensionRetiroR
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Unlike the Nullable members below, an unset IngresoAcumulable cannot be told apart from
        ''' an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IngresoAcumulableField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IngresoNoAcumulableField As Decimal
        
        ''' <summary>
        ''' Starts as Nothing. Assigning Nothing again raises nothing, but the first assignment of
        ''' any number, even 0, raises PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MontoDiarioField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Independent of TotalUnaExhibicion: both may hold values at once, and no setter clears
        ''' the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalParcialidadField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalUnaExhibicionField As System.Nullable(Of Decimal)
        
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
        Public Property IngresoAcumulable() As Decimal
            Get
                Return Me.IngresoAcumulableField
            End Get
            Set
                If (Me.IngresoAcumulableField.Equals(value) <> true) Then
                    Me.IngresoAcumulableField = value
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MontoDiario() As System.Nullable(Of Decimal)
            Get
                Return Me.MontoDiarioField
            End Get
            Set
                ' With MontoDiario at 100, assigning 100.00 raises nothing, while assigning
                ' Nothing raises PropertyChanged and clears the value.
                If (Me.MontoDiarioField.Equals(value) <> true) Then
                    Me.MontoDiarioField = value
                    Me.RaisePropertyChanged("MontoDiario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalParcialidad() As System.Nullable(Of Decimal)
            Get
                Return Me.TotalParcialidadField
            End Get
            Set
                If (Me.TotalParcialidadField.Equals(value) <> true) Then
                    Me.TotalParcialidadField = value
                    Me.RaisePropertyChanged("TotalParcialidad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalUnaExhibicion() As System.Nullable(Of Decimal)
            Get
                Return Me.TotalUnaExhibicionField
            End Get
            Set
                ' The same Nullable comparison: from Nothing, setting 5000 raises the event once,
                ' and setting 5000 again does not.
                If (Me.TotalUnaExhibicionField.Equals(value) <> true) Then
                    Me.TotalUnaExhibicionField = value
                    Me.RaisePropertyChanged("TotalUnaExhibicion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same per-class helper as in the other classes. A typo in the string passed by a
        ''' setter would notify a name no binding listens for.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
