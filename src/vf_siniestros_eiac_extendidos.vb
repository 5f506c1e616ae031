' Maps one row of the model type vf_siniestros_eiac_extendidos onto an Entity Framework
' EntityObject, with each column held in a private field behind a property. Every setter calls the
' base class in a fixed order: ReportPropertyChanging, then StructuralObject.SetValidValue, then
' ReportPropertyChanged, so the change tracker sees the old value before the new one is stored.
' Nine non-nullable properties are marked as entity-key members, and they are exactly the nine
' arguments of the factory method. Only their setters skip work when the value is unchanged. The
' other properties are nullable and report a change on every assignment.
Imports System.Data.Entity.Core.Objects.DataClasses

	
''' <summary>
''' The Edm attribute binds this class to the model entity by NamespaceName and Name, so both
''' strings must match the model. IsReference:=true makes the data-contract serializer write a
''' shared instance once and refer back to it instead of copying it.
''' </summary>
<System.Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_siniestros_eiac_extendidos")>  _
Public Class vf_siniestros_eiac_extendidos
	Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
	
	#Region "Factory Method"
	
	'''<summary>
	''' Create a new vf_siniestros_eiac_extendidos object.
	''' </summary>
	''' <param name="idSiniestroEIAC">Initial value of idSiniestroEIAC.</param>
	''' <param name="numeroPoliza">Initial value of NumeroPoliza.</param>
	''' <param name="idSiniestroEntidad">Initial value of idSiniestroEntidad.</param>
	''' <param name="fechaDeclaracion">Initial value of FechaDeclaracion.</param>
	''' <param name="fechaOcurrencia">Initial value of FechaOcurrencia.</param>
	''' <param name="posicionSiniestro">Initial value of PosicionSiniestro.</param>
	''' <param name="descripcionSiniestro">Initial value of DescripcionSiniestro.</param>
	''' <param name="tipologiaSiniestro">Initial value of TipologiaSiniestro.</param>
	''' <param name="idCompania">Initial value of idCompania.</param>
	Public Shared Function Createvf_siniestros_eiac_extendidos(idSiniestroEIAC As Integer, numeroPoliza As String, idSiniestroEntidad As String, fechaDeclaracion As Date, fechaOcurrencia As Date, posicionSiniestro As Integer, descripcionSiniestro As String, tipologiaSiniestro As Integer, idCompania As Integer) As vf_siniestros_eiac_extendidos
		' Creates a detached instance and assigns only the nine key members, going through their
		' setters so the same checks run; all nullable members stay Nothing. Each key setter first
		' compares the new value with the field's default, so an argument equal to that default is
		' skipped: an Integer of 0, a date of Date.MinValue, or a string of Nothing or "". For
		' example, numeroPoliza = "" leaves _NumeroPoliza as Nothing, because VB's <> treats
		' Nothing and "" as equal. A Nothing argument likewise raises no error here, since
		' SetValidValue never runs.
		Dim vf_siniestros_eiac_extendidos As New vf_siniestros_eiac_extendidos()
		vf_siniestros_eiac_extendidos.idSiniestroEIAC = idSiniestroEIAC
		vf_siniestros_eiac_extendidos.NumeroPoliza = numeroPoliza
		vf_siniestros_eiac_extendidos.idSiniestroEntidad = idSiniestroEntidad
		vf_siniestros_eiac_extendidos.FechaDeclaracion = fechaDeclaracion
		vf_siniestros_eiac_extendidos.FechaOcurrencia = fechaOcurrencia
		vf_siniestros_eiac_extendidos.PosicionSiniestro = posicionSiniestro
		vf_siniestros_eiac_extendidos.DescripcionSiniestro = descripcionSiniestro
		vf_siniestros_eiac_extendidos.TipologiaSiniestro = tipologiaSiniestro
		vf_siniestros_eiac_extendidos.idCompania = idCompania
		' The result belongs to no context; nothing is saved until a caller adds it to one.
		Return vf_siniestros_eiac_extendidos
	End Function
	
	#End Region
	
	#Region "Primitive Properties"
	
	''' <summary>
	''' EntityKeyProperty:=true makes this one of the nine members that together form the identity.
	''' Two instances that differ in any one of them are different entities to the context.
	''' </summary>
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idSiniestroEIAC() As Integer
		Get
			Return Me._idSiniestroEIAC
		End Get
		Set
			' The guard keeps an unchanged assignment away from ReportPropertyChanging, which
			' rejects any change to a key member of a tracked entity that is not in the Added
			' state. A real change on such an entity still throws there, before the field is
			' written.
			If (Me._idSiniestroEIAC <> value) Then
				Me.ReportPropertyChanging("idSiniestroEIAC")
				' For value types SetValidValue returns the value as given, so this line only
				' stores it; the null check matters only in the string overloads.
				Me._idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
				Me.ReportPropertyChanged("idSiniestroEIAC")
			End If
		End Set
	End Property
	''' <summary>
	''' Starts at 0, the value the guard above treats as already set on a new instance.
	''' </summary>
	Private _idSiniestroEIAC As Integer
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idSiniestro() As System.Nullable(Of Integer)
		Get
			Return Me._idSiniestro
		End Get
		Set
			' Nullable members have no equality guard, so assigning the same value again still
			' raises both notifications and the column is reported as changed.
			Me.ReportPropertyChanging("idSiniestro")
			Me._idSiniestro = StructuralObject.SetValidValue(value, "idSiniestro")
			Me.ReportPropertyChanged("idSiniestro")
		End Set
	End Property
	Private _idSiniestro As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idPoliza() As System.Nullable(Of Integer)
		Get
			Return Me._idPoliza
		End Get
		Set
			' Not a key member and not tied to NumeroPoliza: a row may carry a NumeroPoliza with
			' idPoliza Nothing, or the reverse.
			Me.ReportPropertyChanging("idPoliza")
			Me._idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
			Me.ReportPropertyChanged("idPoliza")
		End Set
	End Property
	Private _idPoliza As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property NumeroPoliza() As String
		Get
			Return Me._NumeroPoliza
		End Get
		Set
			' VB string comparison treats Nothing and "" as equal, so a change between the two is
			' not reported and the field keeps whichever of them it held.
			If (Me._NumeroPoliza <> value) Then
				Me.ReportPropertyChanging("NumeroPoliza")
				' Passing false makes SetValidValue throw a ConstraintException for Nothing, so
				' this key string cannot be cleared once it holds text; an empty string is
				' accepted.
				Me._NumeroPoliza = StructuralObject.SetValidValue(value, false, "NumeroPoliza")
				Me.ReportPropertyChanged("NumeroPoliza")
			End If
		End Set
	End Property
	Private _NumeroPoliza As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property NumeroSuplemento() As String
		Get
			Return Me._NumeroSuplemento
		End Get
		Set
			Me.ReportPropertyChanging("NumeroSuplemento")
			' Passing true lets Nothing through, in line with IsNullable:=true on the attribute.
			' The string is stored without trimming or length checks.
			Me._NumeroSuplemento = StructuralObject.SetValidValue(value, true, "NumeroSuplemento")
			Me.ReportPropertyChanged("NumeroSuplemento")
		End Set
	End Property
	Private _NumeroSuplemento As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idFicheroCompania() As System.Nullable(Of Integer)
		Get
			Return Me._idFicheroCompania
		End Get
		Set
			Me.ReportPropertyChanging("idFicheroCompania")
			Me._idFicheroCompania = StructuralObject.SetValidValue(value, "idFicheroCompania")
			Me.ReportPropertyChanged("idFicheroCompania")
		End Set
	End Property
	Private _idFicheroCompania As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idSiniestroEntidad() As String
		Get
			Return Me._idSiniestroEntidad
		End Get
		Set
			' Same guard and null rule as NumeroPoliza: Nothing and "" compare equal, and a
			' Nothing that does reach SetValidValue raises a ConstraintException.
			If (Me._idSiniestroEntidad <> value) Then
				Me.ReportPropertyChanging("idSiniestroEntidad")
				Me._idSiniestroEntidad = StructuralObject.SetValidValue(value, false, "idSiniestroEntidad")
				Me.ReportPropertyChanged("idSiniestroEntidad")
			End If
		End Set
	End Property
	Private _idSiniestroEntidad As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaDeclaracion() As Date
		Get
			Return Me._FechaDeclaracion
		End Get
		Set
			' Dates compare by their full value including time of day, so 10:00 versus 10:01 on
			' the same day counts as a key change.
			If (Me._FechaDeclaracion <> value) Then
				Me.ReportPropertyChanging("FechaDeclaracion")
				Me._FechaDeclaracion = StructuralObject.SetValidValue(value, "FechaDeclaracion")
				Me.ReportPropertyChanged("FechaDeclaracion")
			End If
		End Set
	End Property
	''' <summary>
	''' Defaults to Date.MinValue until assigned, so a factory call with that date reports nothing.
	''' </summary>
	Private _FechaDeclaracion As Date
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaOcurrencia() As Date
		Get
			Return Me._FechaOcurrencia
		End Get
		Set
			If (Me._FechaOcurrencia <> value) Then
				Me.ReportPropertyChanging("FechaOcurrencia")
				Me._FechaOcurrencia = StructuralObject.SetValidValue(value, "FechaOcurrencia")
				Me.ReportPropertyChanged("FechaOcurrencia")
			End If
		End Set
	End Property
	Private _FechaOcurrencia As Date
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property PosicionSiniestro() As Integer
		Get
			Return Me._PosicionSiniestro
		End Get
		Set
			If (Me._PosicionSiniestro <> value) Then
				Me.ReportPropertyChanging("PosicionSiniestro")
				' No range is checked: negative values are stored as given, and 0 on a new
				' instance is skipped by the guard.
				Me._PosicionSiniestro = StructuralObject.SetValidValue(value, "PosicionSiniestro")
				Me.ReportPropertyChanged("PosicionSiniestro")
			End If
		End Set
	End Property
	Private _PosicionSiniestro As Integer
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property DescripcionSiniestro() As String
		Get
			Return Me._DescripcionSiniestro
		End Get
		Set
			If (Me._DescripcionSiniestro <> value) Then
				Me.ReportPropertyChanging("DescripcionSiniestro")
				' Free text is part of the key here, so the whole string takes part in identity.
				' Nothing is rejected as for the other string keys.
				Me._DescripcionSiniestro = StructuralObject.SetValidValue(value, false, "DescripcionSiniestro")
				Me.ReportPropertyChanged("DescripcionSiniestro")
			End If
		End Set
	End Property
	Private _DescripcionSiniestro As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property TipologiaSiniestro() As Integer
		Get
			Return Me._TipologiaSiniestro
		End Get
		Set
			If (Me._TipologiaSiniestro <> value) Then
				Me.ReportPropertyChanging("TipologiaSiniestro")
				Me._TipologiaSiniestro = StructuralObject.SetValidValue(value, "TipologiaSiniestro")
				Me.ReportPropertyChanged("TipologiaSiniestro")
			End If
		End Set
	End Property
	Private _TipologiaSiniestro As Integer
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property ImporteIndemnizacion() As System.Nullable(Of Double)
		Get
			Return Me._ImporteIndemnizacion
		End Get
		Set
			Me.ReportPropertyChanging("ImporteIndemnizacion")
			' SetValidValue passes Nullable(Of Double) through unchanged, so Nothing, NaN or a
			' negative amount is stored as given; no range is checked.
			Me._ImporteIndemnizacion = StructuralObject.SetValidValue(value, "ImporteIndemnizacion")
			Me.ReportPropertyChanged("ImporteIndemnizacion")
		End Set
	End Property
	Private _ImporteIndemnizacion As System.Nullable(Of Double)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property ImporteReserva() As System.Nullable(Of Double)
		Get
			Return Me._ImporteReserva
		End Get
		Set
			Me.ReportPropertyChanging("ImporteReserva")
			' Kept independently of ImporteIndemnizacion; no relation between the two amounts is
			' enforced in this class.
			Me._ImporteReserva = StructuralObject.SetValidValue(value, "ImporteReserva")
			Me.ReportPropertyChanged("ImporteReserva")
		End Set
	End Property
	Private _ImporteReserva As System.Nullable(Of Double)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idLugarSiniestro() As System.Nullable(Of Integer)
		Get
			Return Me._idLugarSiniestro
		End Get
		Set
			Me.ReportPropertyChanging("idLugarSiniestro")
			Me._idLugarSiniestro = StructuralObject.SetValidValue(value, "idLugarSiniestro")
			Me.ReportPropertyChanged("idLugarSiniestro")
		End Set
	End Property
	Private _idLugarSiniestro As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idCompania() As Integer
		Get
			Return Me._idCompania
		End Get
		Set
			' Last key member. As with the others, a factory argument of 0 leaves the default in
			' place without reporting a change.
			If (Me._idCompania <> value) Then
				Me.ReportPropertyChanging("idCompania")
				Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
				Me.ReportPropertyChanged("idCompania")
			End If
		End Set
	End Property
	Private _idCompania As Integer
	
	''' <summary>
	''' Nothing in this class ties SituacionSeltefen, FechaSituacion and idUsuarioSituacion
	''' together; each may be Nothing independently of the others.
	''' </summary>
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property SituacionSeltefen() As System.Nullable(Of Integer)
		Get
			Return Me._SituacionSeltefen
		End Get
		Set
			Me.ReportPropertyChanging("SituacionSeltefen")
			Me._SituacionSeltefen = StructuralObject.SetValidValue(value, "SituacionSeltefen")
			Me.ReportPropertyChanged("SituacionSeltefen")
		End Set
	End Property
	Private _SituacionSeltefen As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaSituacion() As System.Nullable(Of Date)
		Get
			Return Me._FechaSituacion
		End Get
		Set
			Me.ReportPropertyChanging("FechaSituacion")
			Me._FechaSituacion = StructuralObject.SetValidValue(value, "FechaSituacion")
			Me.ReportPropertyChanged("FechaSituacion")
		End Set
	End Property
	Private _FechaSituacion As System.Nullable(Of Date)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idUsuarioSituacion() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioSituacion
		End Get
		Set
			Me.ReportPropertyChanging("idUsuarioSituacion")
			Me._idUsuarioSituacion = StructuralObject.SetValidValue(value, "idUsuarioSituacion")
			Me.ReportPropertyChanged("idUsuarioSituacion")
		End Set
	End Property
	Private _idUsuarioSituacion As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaEfecto() As System.Nullable(Of Date)
		Get
			Return Me._FechaEfecto
		End Get
		Set
			Me.ReportPropertyChanging("FechaEfecto")
			' No ordering against FechaDeclaracion or FechaOcurrencia is checked; any date or
			' Nothing is accepted.
			Me._FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
			Me.ReportPropertyChanged("FechaEfecto")
		End Set
	End Property
	Private _FechaEfecto As System.Nullable(Of Date)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Tomador() As String
		Get
			Return Me._Tomador
		End Get
		Set
			Me.ReportPropertyChanging("Tomador")
			Me._Tomador = StructuralObject.SetValidValue(value, true, "Tomador")
			Me.ReportPropertyChanged("Tomador")
		End Set
	End Property
	Private _Tomador As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Compania() As String
		Get
			Return Me._Compania
		End Get
		Set
			Me.ReportPropertyChanging("Compania")
			' Stored separately from the key member idCompania; setting one never updates the
			' other.
			Me._Compania = StructuralObject.SetValidValue(value, true, "Compania")
			Me.ReportPropertyChanged("Compania")
		End Set
	End Property
	Private _Compania As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Direccion() As String
		Get
			Return Me._Direccion
		End Get
		Set
			Me.ReportPropertyChanging("Direccion")
			Me._Direccion = StructuralObject.SetValidValue(value, true, "Direccion")
			Me.ReportPropertyChanged("Direccion")
		End Set
	End Property
	Private _Direccion As String
	
	#End Region

End Class
