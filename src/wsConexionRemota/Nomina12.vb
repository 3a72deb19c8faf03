' Defines serializable data-contract classes that carry groups of Nomina12 values between service
' endpoints. PercepcionesNomina12R holds totals plus nested objects and an array of Percepcion12R.
' EmisorNomina12R, ReceptorNomina12R and IncapacidadNomina12R hold flat strings, numbers and
' dates, and the receptor also holds a SubContratacionR array. Every class uses the same shape: a
' private backing field, a property whose setter stores a value only when it differs from the
' current one and then raises PropertyChanged, and an ExtensionData slot that keeps members the
' class does not declare. No class validates or computes anything, so callers must supply all
' totals and codes.
Imports System.Runtime.Serialization

Namespace wsConexionRemota
	'''<summary>
	'''Entidad de Percepciones para Complemento de Nomina        
	'''</summary>
	<System.SerializableAttribute()> _
	<System.Diagnostics.DebuggerStepThrough()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
	<DataContractAttribute(Name:="PercepcionesNomina12R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
	Public Class PercepcionesNomina12R
		Inherits Object
		Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Holds XML members that the contract does not declare, so a deserialize-then-serialize
		''' round trip keeps them. NonSerialized keeps this field out of SerializableAttribute-based
		''' formatting, while the data contract serializer reaches it through IExtensibleDataObject.
		''' </summary>
		<NonSerialized()>  _
		Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
		
		''' <summary>
		''' OptionalField lets formatter-based deserialization accept a stream that lacks this
		''' field. It then leaves the field at its default instead of failing. The same rule holds
		''' for every OptionalField in this file.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private JubilacionPensionRetiroRField As JubilacionPensionRetiroR
		
		''' <summary>
		''' Array of Percepcion12R entries. It stays Nothing until a caller or the serializer
		''' assigns it, so readers must handle Nothing as well as an empty array.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private ListaPercepcionesField() As Percepcion12R
		
		<OptionalFieldAttribute()>  _
		Private SeparacionIndemnizacionRField As SeparacionIndemnizacionR
		
		''' <summary>
		''' Plain Decimal, unlike the three Nullable totals below, so an absent TotalExento or
		''' TotalGravado reads as 0 and cannot be told apart from an explicit zero.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private TotalExentoField As Decimal
		
		<OptionalFieldAttribute()>  _
		Private TotalGravadoField As Decimal
		
		''' <summary>
		''' Nullable so that an absent total stays Nothing rather than 0. This lets the optional
		''' retirement and separation sections be left out without reporting a zero amount.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private TotalJubilacionPensionRetiroField As System.Nullable(Of Decimal)
		
		<OptionalFieldAttribute()>  _
		Private TotalSeparacionIndemnizacionField As System.Nullable(Of Decimal)
		
		<OptionalFieldAttribute()>  _
		Private TotalSueldosField As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Hidden from property grids. Its setter raises no PropertyChanged, unlike the data
		''' members, because the serializer fills it during deserialization.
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
		''' No DataMember Order is set, so the serializer writes members in ordinal name order, not
		''' in declaration order. Renaming a property therefore changes both its XML element name
		''' and its position, which breaks the contract with the other endpoint.
		''' </summary>
		<DataMemberAttribute()>  _
		Public Property JubilacionPensionRetiroR() As JubilacionPensionRetiroR
			Get
				Return Me.JubilacionPensionRetiroRField
			End Get
			Set
				' Objects compare by reference. Assigning the same instance again raises nothing,
				' and changing a member inside the nested object never raises this class's event.
				If (Object.ReferenceEquals(Me.JubilacionPensionRetiroRField, value) <> true) Then
					Me.JubilacionPensionRetiroRField = value
					Me.RaisePropertyChanged("JubilacionPensionRetiroR")
				End If
			End Set
		End Property
		
		''' <summary>
		''' An array, so changing an element in place raises no notification. Only assigning a
		''' different array instance does.
		''' </summary>
		<DataMemberAttribute()>  _
		Public Property ListaPercepciones() As Percepcion12R()
			Get
				Return Me.ListaPercepcionesField
			End Get
			Set
				' Reference check. A new array with identical elements still counts as a change
				' and raises the event.
				If (Object.ReferenceEquals(Me.ListaPercepcionesField, value) <> true) Then
					Me.ListaPercepcionesField = value
					Me.RaisePropertyChanged("ListaPercepciones")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property SeparacionIndemnizacionR() As SeparacionIndemnizacionR
			Get
				Return Me.SeparacionIndemnizacionRField
			End Get
			Set
				If (Object.ReferenceEquals(Me.SeparacionIndemnizacionRField, value) <> true) Then
					Me.SeparacionIndemnizacionRField = value
					Me.RaisePropertyChanged("SeparacionIndemnizacionR")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Setting this property to the value it already holds raises no notification.
		''' </summary>
		<DataMemberAttribute()>  _
		Public Property TotalExento() As Decimal
			Get
				Return Me.TotalExentoField
			End Get
			Set
				' Decimal.Equals compares numeric value, not scale. For example, if the field
				' holds 1.0D, setting 1.00D is treated as equal: nothing is stored, no event
				' fires, and the field keeps the scale of 1.0.
				If (Me.TotalExentoField.Equals(value) <> true) Then
					Me.TotalExentoField = value
					Me.RaisePropertyChanged("TotalExento")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TotalGravado() As Decimal
			Get
				Return Me.TotalGravadoField
			End Get
			Set
				If (Me.TotalGravadoField.Equals(value) <> true) Then
					Me.TotalGravadoField = value
					Me.RaisePropertyChanged("TotalGravado")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Part of the optional retirement data. It is independent of the JubilacionPensionRetiroR
		''' object, and nothing here keeps the two consistent.
		''' </summary>
		<DataMemberAttribute()>  _
		Public Property TotalJubilacionPensionRetiro() As System.Nullable(Of Decimal)
			Get
				Return Me.TotalJubilacionPensionRetiroField
			End Get
			Set
				' Nullable equality treats two Nothing values as equal and Nothing as unequal to
				' any number. Setting Nothing to 0D therefore stores the value and raises the
				' event, while Nothing to Nothing does nothing.
				If (Me.TotalJubilacionPensionRetiroField.Equals(value) <> true) Then
					Me.TotalJubilacionPensionRetiroField = value
					Me.RaisePropertyChanged("TotalJubilacionPensionRetiro")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TotalSeparacionIndemnizacion() As System.Nullable(Of Decimal)
			Get
				Return Me.TotalSeparacionIndemnizacionField
			End Get
			Set
				If (Me.TotalSeparacionIndemnizacionField.Equals(value) <> true) Then
					Me.TotalSeparacionIndemnizacionField = value
					Me.RaisePropertyChanged("TotalSeparacionIndemnizacion")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TotalSueldos() As System.Nullable(Of Decimal)
			Get
				Return Me.TotalSueldosField
			End Get
			Set
				If (Me.TotalSueldosField.Equals(value) <> true) Then
					Me.TotalSueldosField = value
					Me.RaisePropertyChanged("TotalSueldos")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Subscribers are notified after the backing field already holds the new value, so a
		''' handler that reads the property sees the update.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Shared by every notifying setter in this class. The name passed must match the
		''' property's own name, or bound listeners will refresh the wrong member.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' PropertyChangedEvent is the hidden delegate field that Visual Basic creates for the
			' event. Copying it to a local means a handler removed on another thread between the
			' check and the call cannot leave a Nothing delegate to invoke.
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			' With no subscribers the delegate is Nothing and the call is skipped, so setters work
			' the same whether or not anything listens.
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	''' <summary>
	''' The DataContract Name and Namespace set the XML element and namespace used on the wire. They
	''' must match what the other endpoint expects, whatever the class is called here.
	''' DebuggerStepThrough makes the debugger step over these accessors.
	''' </summary>
	<System.SerializableAttribute()> _
	<System.Diagnostics.DebuggerStepThrough()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
	<DataContractAttribute(Name:="EmisorNomina12R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
	Public Class EmisorNomina12R
		Inherits Object
		Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Holds undeclared members for round trips, just as in PercepcionesNomina12R.
		''' </summary>
		<NonSerialized()>  _
		Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
		
		''' <summary>
		''' String fields default to Nothing and are omitted or sent as nil when unset. Nothing
		''' checks their length or format.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private CURPField As String
		
		<OptionalFieldAttribute()>  _
		Private EntidadSNCFRField As EntidadSNCFR
		
		<OptionalFieldAttribute()>  _
		Private RegistroPatronalField As String
		
		<OptionalFieldAttribute()>  _
		Private RfcPatronOrigenField As String
		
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
		''' With ordinal ordering, uppercase letters sort before lowercase. The emitter's members
		''' therefore go out as CURP, EntidadSNCFR, RegistroPatronal, RfcPatronOrigen.
		''' </summary>
		<DataMemberAttribute()>  _
		Public Property CURP() As String
			Get
				Return Me.CURPField
			End Get
			Set
				' Strings compare by reference, not by text. Assigning a different string instance
				' with the same characters, for example one built by concatenation, still stores
				' it and raises PropertyChanged.
				If (Object.ReferenceEquals(Me.CURPField, value) <> true) Then
					Me.CURPField = value
					Me.RaisePropertyChanged("CURP")
				End If
			End Set
		End Property
		
		''' <summary>
		''' A nested EntidadSNCFR contract. It is compared by reference, so edits inside it do not
		''' notify through this class.
		''' </summary>
		<DataMemberAttribute()>  _
		Public Property EntidadSNCFR() As EntidadSNCFR
			Get
				Return Me.EntidadSNCFRField
			End Get
			Set
				If (Object.ReferenceEquals(Me.EntidadSNCFRField, value) <> true) Then
					Me.EntidadSNCFRField = value
					Me.RaisePropertyChanged("EntidadSNCFR")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property RegistroPatronal() As String
			Get
				Return Me.RegistroPatronalField
			End Get
			Set
				If (Object.ReferenceEquals(Me.RegistroPatronalField, value) <> true) Then
					Me.RegistroPatronalField = value
					Me.RaisePropertyChanged("RegistroPatronal")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property RfcPatronOrigen() As String
			Get
				Return Me.RfcPatronOrigenField
			End Get
			Set
				If (Object.ReferenceEquals(Me.RfcPatronOrigenField, value) <> true) Then
					Me.RfcPatronOrigenField = value
					Me.RaisePropertyChanged("RfcPatronOrigen")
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
	
	''' <summary>
	''' Receptor contract with the same wire name and namespace rules as the other classes. Its
	''' twenty members are all optional, so the serializer accepts a message carrying none of them
	''' and leaves every field at Nothing.
	''' </summary>
	<System.SerializableAttribute()> _
	<System.Diagnostics.DebuggerStepThrough()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
	<DataContractAttribute(Name:="ReceptorNomina12R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
	Public Class ReceptorNomina12R
		Inherits Object
		Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
		
		<NonSerialized()>  _
		Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
		
		<OptionalFieldAttribute()>  _
		Private AntiguedadField As String
		
		<OptionalFieldAttribute()>  _
		Private BancoField As String
		
		<OptionalFieldAttribute()>  _
		Private CURPField As String
		
		<OptionalFieldAttribute()>  _
		Private ClaveEntFedField As String
		
		<OptionalFieldAttribute()>  _
		Private CuentaBancariaField As String
		
		<OptionalFieldAttribute()>  _
		Private DepartamentoField As String
		
		''' <summary>
		''' Nullable Date, so a missing start date stays Nothing instead of becoming Date.MinValue.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private FechaInicioRelLaboralField As System.Nullable(Of Date)
		
		''' <summary>
		''' Array of SubContratacionR entries. It is Nothing when absent, and in-place edits to its
		''' elements do not raise notifications.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private ListaSubContratacionField() As SubContratacionR
		
		<OptionalFieldAttribute()>  _
		Private NumEmpleadoField As String
		
		<OptionalFieldAttribute()>  _
		Private NumSeguridadSocialField As String
		
		<OptionalFieldAttribute()>  _
		Private PeriodicidadPagoField As String
		
		<OptionalFieldAttribute()>  _
		Private PuestoField As String
		
		<OptionalFieldAttribute()>  _
		Private RiesgoPuestoField As String
		
		''' <summary>
		''' Both salary amounts are Nullable Decimal, so Nothing means not supplied and 0 means an
		''' explicit zero amount.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private SalarioBaseCotAporField As System.Nullable(Of Decimal)
		
		<OptionalFieldAttribute()>  _
		Private SalarioDiarioIntegradoField As System.Nullable(Of Decimal)
		
		<OptionalFieldAttribute()>  _
		Private SindicalizadoField As String
		
		<OptionalFieldAttribute()>  _
		Private TipoContratoField As String
		
		<OptionalFieldAttribute()>  _
		Private TipoJornadaField As String
		
		<OptionalFieldAttribute()>  _
		Private TipoRegimenField As String
		
		''' <summary>
		''' Browsable(false) keeps extension data out of designers. It is set by the serializer, not
		''' by user code.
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
		
		<DataMemberAttribute()>  _
		Public Property Antiguedad() As String
			Get
				Return Me.AntiguedadField
			End Get
			Set
				If (Object.ReferenceEquals(Me.AntiguedadField, value) <> true) Then
					Me.AntiguedadField = value
					Me.RaisePropertyChanged("Antiguedad")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property Banco() As String
			Get
				Return Me.BancoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.BancoField, value) <> true) Then
					Me.BancoField = value
					Me.RaisePropertyChanged("Banco")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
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
		
		<DataMemberAttribute()>  _
		Public Property ClaveEntFed() As String
			Get
				Return Me.ClaveEntFedField
			End Get
			Set
				If (Object.ReferenceEquals(Me.ClaveEntFedField, value) <> true) Then
					Me.ClaveEntFedField = value
					Me.RaisePropertyChanged("ClaveEntFed")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property CuentaBancaria() As String
			Get
				Return Me.CuentaBancariaField
			End Get
			Set
				If (Object.ReferenceEquals(Me.CuentaBancariaField, value) <> true) Then
					Me.CuentaBancariaField = value
					Me.RaisePropertyChanged("CuentaBancaria")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property Departamento() As String
			Get
				Return Me.DepartamentoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.DepartamentoField, value) <> true) Then
					Me.DepartamentoField = value
					Me.RaisePropertyChanged("Departamento")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property FechaInicioRelLaboral() As System.Nullable(Of Date)
			Get
				Return Me.FechaInicioRelLaboralField
			End Get
			Set
				' Nullable Date equality compares both HasValue and the Date value, including
				' Kind-independent ticks. Moving the same instant from Nothing to a date raises
				' the event, but reassigning an equal date does not.
				If (Me.FechaInicioRelLaboralField.Equals(value) <> true) Then
					Me.FechaInicioRelLaboralField = value
					Me.RaisePropertyChanged("FechaInicioRelLaboral")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property ListaSubContratacion() As SubContratacionR()
			Get
				Return Me.ListaSubContratacionField
			End Get
			Set
				' Reference comparison, as with ListaPercepciones. Only a new array instance
				' triggers the ListaSubContratacion notification.
				If (Object.ReferenceEquals(Me.ListaSubContratacionField, value) <> true) Then
					Me.ListaSubContratacionField = value
					Me.RaisePropertyChanged("ListaSubContratacion")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property NumEmpleado() As String
			Get
				Return Me.NumEmpleadoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.NumEmpleadoField, value) <> true) Then
					Me.NumEmpleadoField = value
					Me.RaisePropertyChanged("NumEmpleado")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property NumSeguridadSocial() As String
			Get
				Return Me.NumSeguridadSocialField
			End Get
			Set
				If (Object.ReferenceEquals(Me.NumSeguridadSocialField, value) <> true) Then
					Me.NumSeguridadSocialField = value
					Me.RaisePropertyChanged("NumSeguridadSocial")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property PeriodicidadPago() As String
			Get
				Return Me.PeriodicidadPagoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.PeriodicidadPagoField, value) <> true) Then
					Me.PeriodicidadPagoField = value
					Me.RaisePropertyChanged("PeriodicidadPago")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property Puesto() As String
			Get
				Return Me.PuestoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.PuestoField, value) <> true) Then
					Me.PuestoField = value
					Me.RaisePropertyChanged("Puesto")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property RiesgoPuesto() As String
			Get
				Return Me.RiesgoPuestoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.RiesgoPuestoField, value) <> true) Then
					Me.RiesgoPuestoField = value
					Me.RaisePropertyChanged("RiesgoPuesto")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property SalarioBaseCotApor() As System.Nullable(Of Decimal)
			Get
				Return Me.SalarioBaseCotAporField
			End Get
			Set
				' Value comparison on Nullable Decimal. For example, 100D replacing 100.00D is
				' seen as unchanged, so the earlier scale is kept.
				If (Me.SalarioBaseCotAporField.Equals(value) <> true) Then
					Me.SalarioBaseCotAporField = value
					Me.RaisePropertyChanged("SalarioBaseCotApor")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property SalarioDiarioIntegrado() As System.Nullable(Of Decimal)
			Get
				Return Me.SalarioDiarioIntegradoField
			End Get
			Set
				If (Me.SalarioDiarioIntegradoField.Equals(value) <> true) Then
					Me.SalarioDiarioIntegradoField = value
					Me.RaisePropertyChanged("SalarioDiarioIntegrado")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property Sindicalizado() As String
			Get
				Return Me.SindicalizadoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.SindicalizadoField, value) <> true) Then
					Me.SindicalizadoField = value
					Me.RaisePropertyChanged("Sindicalizado")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TipoContrato() As String
			Get
				Return Me.TipoContratoField
			End Get
			Set
				If (Object.ReferenceEquals(Me.TipoContratoField, value) <> true) Then
					Me.TipoContratoField = value
					Me.RaisePropertyChanged("TipoContrato")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TipoJornada() As String
			Get
				Return Me.TipoJornadaField
			End Get
			Set
				If (Object.ReferenceEquals(Me.TipoJornadaField, value) <> true) Then
					Me.TipoJornadaField = value
					Me.RaisePropertyChanged("TipoJornada")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TipoRegimen() As String
			Get
				Return Me.TipoRegimenField
			End Get
			Set
				If (Object.ReferenceEquals(Me.TipoRegimenField, value) <> true) Then
					Me.TipoRegimenField = value
					Me.RaisePropertyChanged("TipoRegimen")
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
	
	'''<summary>
	'''Entidad de Incapacidades        
	'''</summary>
	<System.SerializableAttribute()> _
	<System.Diagnostics.DebuggerStepThrough()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
	<DataContractAttribute(Name:="IncapacidadNomina12R", [Namespace]:="http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios")>  _
	Public Class IncapacidadNomina12R
		Inherits Object
		Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Holds undeclared members for round trips, just as in the other contracts in this file.
		''' </summary>
		<NonSerialized()>  _
		Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
		
		''' <summary>
		''' Integer, not Nullable, so an absent value deserializes as 0 and cannot be distinguished
		''' from zero days.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private DiasIncapacidadField As Integer
		
		''' <summary>
		''' Nullable, unlike DiasIncapacidad, so a missing amount stays Nothing rather than 0.
		''' </summary>
		<OptionalFieldAttribute()>  _
		Private ImporteMonetarioField As System.Nullable(Of Decimal)
		
		<OptionalFieldAttribute()>  _
		Private TipoIncapacidadField As String
		
		<Global.System.ComponentModel.BrowsableAttribute(false)>  _
		Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
			Get
				Return Me.extensionDataField
			End Get
			Set
				Me.extensionDataField = value
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property DiasIncapacidad() As Integer
			Get
				Return Me.DiasIncapacidadField
			End Get
			Set
				' Integer equality: setting 3 when the field already holds 3 raises nothing, and
				' setting 0 over the default 0 raises nothing either.
				If (Me.DiasIncapacidadField.Equals(value) <> true) Then
					Me.DiasIncapacidadField = value
					Me.RaisePropertyChanged("DiasIncapacidad")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property ImporteMonetario() As System.Nullable(Of Decimal)
			Get
				Return Me.ImporteMonetarioField
			End Get
			Set
				' Same Nullable Decimal rule as the other amounts: Nothing to 0D is a change, and
				' 5.0D to 5.00D is not.
				If (Me.ImporteMonetarioField.Equals(value) <> true) Then
					Me.ImporteMonetarioField = value
					Me.RaisePropertyChanged("ImporteMonetario")
				End If
			End Set
		End Property
		
		<DataMemberAttribute()>  _
		Public Property TipoIncapacidad() As String
			Get
				Return Me.TipoIncapacidadField
			End Get
			Set
				' Reference comparison, so a different string instance with the same text still
				' triggers the notification.
				If (Object.ReferenceEquals(Me.TipoIncapacidadField, value) <> true) Then
					Me.TipoIncapacidadField = value
					Me.RaisePropertyChanged("TipoIncapacidad")
				End If
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Same pattern as the other classes: copy the delegate, test it for Nothing, then raise
		''' the event with the property name.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				' Runs on the caller's thread, synchronously, after the new value is stored. A
				' handler that throws will propagate its exception out of the property setter.
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
End Namespace
