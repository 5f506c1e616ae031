' Maps one row of the model type vf_siniestros_estadisticas onto an Entity Framework EntityObject,
' using the same setter pattern: ReportPropertyChanging, StructuralObject.SetValidValue, then
' ReportPropertyChanged. Only idSiniestro and the Boolean PendienteDeCobro are key members and
' non-nullable, and the factory takes exactly those two; every other column is nullable and may
' stay Nothing. The key setters skip unchanged values, while the nullable setters report a change
' on every assignment. Several columns come as a number next to a text, such as idCulpa and Culpa
' or idRamo and Ramo, and this class stores each one independently.
Imports System.Data.Entity.Core.Objects.DataClasses

	
''' <summary>
''' The Name here must match the entity in gestionseltefenModel for the mapping to resolve.
''' IsReference:=true keeps shared instances as references when serialized by data contract.
''' </summary>
<System.Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_siniestros_estadisticas")>  _
Public Class vf_siniestros_estadisticas
	Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
	
	#Region "Factory Method"
	
	'''<summary>
	''' Create a new vf_siniestros_estadisticas object.
	''' </summary>
	''' <param name="idSiniestro">Initial value of idSiniestro.</param>
	''' <param name="pendienteDeCobro">Initial value of PendienteDeCobro.</param>
	Public Shared Function Createvf_siniestros_estadisticas(idSiniestro As Integer, pendienteDeCobro As Boolean) As vf_siniestros_estadisticas
		' Assigns the two key members through their setters on a fresh instance. Because the
		' defaults are 0 and False, a call such as Createvf_siniestros_estadisticas(0, False)
		' reports no change at all and returns an object whose other columns are all Nothing.
		Dim vf_siniestros_estadisticas As New vf_siniestros_estadisticas()
		vf_siniestros_estadisticas.idSiniestro = idSiniestro
		vf_siniestros_estadisticas.PendienteDeCobro = pendienteDeCobro
		Return vf_siniestros_estadisticas
	End Function
	
	#End Region
	
	#Region "Primitive Properties"
	
	''' <summary>
	''' Together with PendienteDeCobro, forms a two-part key. Rows with the same idSiniestro but
	''' different flags are distinct entities, so idSiniestro alone does not identify an instance.
	''' </summary>
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idSiniestro() As Integer
		Get
			Return Me._idSiniestro
		End Get
		Set
			' Skips unchanged values, so reassigning the same key to a tracked entity never
			' reaches ReportPropertyChanging, which rejects key changes outside the Added state.
			If (Me._idSiniestro <> value) Then
				Me.ReportPropertyChanging("idSiniestro")
				' For Integer and Boolean values, SetValidValue returns the value unchanged and
				' adds no check.
				Me._idSiniestro = StructuralObject.SetValidValue(value, "idSiniestro")
				Me.ReportPropertyChanged("idSiniestro")
			End If
		End Set
	End Property
	Private _idSiniestro As Integer
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idCulpa() As System.Nullable(Of Integer)
		Get
			Return Me._idCulpa
		End Get
		Set
			' No guard: assigning the same value again still raises both notifications.
			Me.ReportPropertyChanging("idCulpa")
			Me._idCulpa = StructuralObject.SetValidValue(value, "idCulpa")
			Me.ReportPropertyChanged("idCulpa")
		End Set
	End Property
	Private _idCulpa As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Culpa() As String
		Get
			Return Me._Culpa
		End Get
		Set
			' Stored independently of idCulpa; setting one never updates the other, so the two can
			' disagree.
			Me.ReportPropertyChanging("Culpa")
			Me._Culpa = StructuralObject.SetValidValue(value, true, "Culpa")
			Me.ReportPropertyChanged("Culpa")
		End Set
	End Property
	Private _Culpa As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaAccidente() As System.Nullable(Of Date)
		Get
			Return Me._FechaAccidente
		End Get
		Set
			' Any date or Nothing is accepted; no ordering against FechaCierre or FechaAlta is
			' checked here.
			Me.ReportPropertyChanging("FechaAccidente")
			Me._FechaAccidente = StructuralObject.SetValidValue(value, "FechaAccidente")
			Me.ReportPropertyChanged("FechaAccidente")
		End Set
	End Property
	Private _FechaAccidente As System.Nullable(Of Date)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idTramitacion() As System.Nullable(Of Integer)
		Get
			Return Me._idTramitacion
		End Get
		Set
			Me.ReportPropertyChanging("idTramitacion")
			Me._idTramitacion = StructuralObject.SetValidValue(value, "idTramitacion")
			Me.ReportPropertyChanged("idTramitacion")
		End Set
	End Property
	Private _idTramitacion As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaCierre() As System.Nullable(Of Date)
		Get
			Return Me._FechaCierre
		End Get
		Set
			' Nothing is a valid value, and this class does not relate it to PendienteDeCobro or
			' to any other column.
			Me.ReportPropertyChanging("FechaCierre")
			Me._FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
			Me.ReportPropertyChanged("FechaCierre")
		End Set
	End Property
	Private _FechaCierre As System.Nullable(Of Date)
	
	''' <summary>
	''' Boolean key member, so its value is part of the entity's identity. Flipping it on a tracked
	''' entity outside the Added state is rejected by the change tracker, and the new value is not
	''' stored.
	''' </summary>
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property PendienteDeCobro() As Boolean
		Get
			Return Me._PendienteDeCobro
		End Get
		Set
			' The field starts at False, so setting False on a new instance reports nothing; only
			' True triggers the notifications there.
			If (Me._PendienteDeCobro <> value) Then
				Me.ReportPropertyChanging("PendienteDeCobro")
				Me._PendienteDeCobro = StructuralObject.SetValidValue(value, "PendienteDeCobro")
				Me.ReportPropertyChanged("PendienteDeCobro")
			End If
		End Set
	End Property
	Private _PendienteDeCobro As Boolean
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property CantidadPagarSeltefen() As System.Nullable(Of Double)
		Get
			Return Me._CantidadPagarSeltefen
		End Get
		Set
			Me.ReportPropertyChanging("CantidadPagarSeltefen")
			' Nullable(Of Double) stored as given; NaN, negative values and Nothing all pass
			' SetValidValue unchanged.
			Me._CantidadPagarSeltefen = StructuralObject.SetValidValue(value, "CantidadPagarSeltefen")
			Me.ReportPropertyChanged("CantidadPagarSeltefen")
		End Set
	End Property
	Private _CantidadPagarSeltefen As System.Nullable(Of Double)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FechaAlta() As System.Nullable(Of Date)
		Get
			Return Me._FechaAlta
		End Get
		Set
			Me.ReportPropertyChanging("FechaAlta")
			Me._FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
			Me.ReportPropertyChanged("FechaAlta")
		End Set
	End Property
	Private _FechaAlta As System.Nullable(Of Date)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Compania() As String
		Get
			Return Me._Compania
		End Get
		Set
			Me.ReportPropertyChanging("Compania")
			' Stored separately from CodigoCia; neither is derived from the other here.
			Me._Compania = StructuralObject.SetValidValue(value, true, "Compania")
			Me.ReportPropertyChanged("Compania")
		End Set
	End Property
	Private _Compania As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property CodigoCia() As String
		Get
			Return Me._CodigoCia
		End Get
		Set
			Me.ReportPropertyChanging("CodigoCia")
			' The true argument permits Nothing. An empty string is kept as empty and is not
			' turned into Nothing.
			Me._CodigoCia = StructuralObject.SetValidValue(value, true, "CodigoCia")
			Me.ReportPropertyChanged("CodigoCia")
		End Set
	End Property
	Private _CodigoCia As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idRamo() As System.Nullable(Of Integer)
		Get
			Return Me._idRamo
		End Get
		Set
			Me.ReportPropertyChanging("idRamo")
			' Setting idRamo leaves Ramo and FamiliaRamo as they were; the three are assigned
			' independently.
			Me._idRamo = StructuralObject.SetValidValue(value, "idRamo")
			Me.ReportPropertyChanged("idRamo")
		End Set
	End Property
	Private _idRamo As System.Nullable(Of Integer)
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Ramo() As String
		Get
			Return Me._Ramo
		End Get
		Set
			Me.ReportPropertyChanging("Ramo")
			Me._Ramo = StructuralObject.SetValidValue(value, true, "Ramo")
			Me.ReportPropertyChanged("Ramo")
		End Set
	End Property
	Private _Ramo As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property FamiliaRamo() As String
		Get
			Return Me._FamiliaRamo
		End Get
		Set
			Me.ReportPropertyChanging("FamiliaRamo")
			Me._FamiliaRamo = StructuralObject.SetValidValue(value, true, "FamiliaRamo")
			Me.ReportPropertyChanged("FamiliaRamo")
		End Set
	End Property
	Private _FamiliaRamo As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Tomador() As String
		Get
			Return Me._Tomador
		End Get
		Set
			Me.ReportPropertyChanging("Tomador")
			' Text only. CIFTomador and the telephone and email columns are set separately and are
			' never filled from it.
			Me._Tomador = StructuralObject.SetValidValue(value, true, "Tomador")
			Me.ReportPropertyChanged("Tomador")
		End Set
	End Property
	Private _Tomador As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property CIFTomador() As String
		Get
			Return Me._CIFTomador
		End Get
		Set
			Me.ReportPropertyChanging("CIFTomador")
			' Passing true lets Nothing through; the text is not checked for format or length.
			Me._CIFTomador = StructuralObject.SetValidValue(value, true, "CIFTomador")
			Me.ReportPropertyChanged("CIFTomador")
		End Set
	End Property
	Private _CIFTomador As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Telefono1Tomador() As String
		Get
			Return Me._Telefono1Tomador
		End Get
		Set
			Me.ReportPropertyChanging("Telefono1Tomador")
			' Both telephone columns accept any text or Nothing; no format is enforced.
			Me._Telefono1Tomador = StructuralObject.SetValidValue(value, true, "Telefono1Tomador")
			Me.ReportPropertyChanged("Telefono1Tomador")
		End Set
	End Property
	Private _Telefono1Tomador As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Telefono2Tomador() As String
		Get
			Return Me._Telefono2Tomador
		End Get
		Set
			Me.ReportPropertyChanging("Telefono2Tomador")
			Me._Telefono2Tomador = StructuralObject.SetValidValue(value, true, "Telefono2Tomador")
			Me.ReportPropertyChanged("Telefono2Tomador")
		End Set
	End Property
	Private _Telefono2Tomador As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property EmailTomador() As String
		Get
			Return Me._EmailTomador
		End Get
		Set
			Me.ReportPropertyChanging("EmailTomador")
			' Stored as plain text; no address format is validated before the value reaches the
			' change tracker.
			Me._EmailTomador = StructuralObject.SetValidValue(value, true, "EmailTomador")
			Me.ReportPropertyChanged("EmailTomador")
		End Set
	End Property
	Private _EmailTomador As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property CodigoAgente() As String
		Get
			Return Me._CodigoAgente
		End Get
		Set
			Me.ReportPropertyChanging("CodigoAgente")
			' The code and name columns for the agent, and below for the sub-agent, are
			' independent strings, so updating a code does not refresh its name.
			Me._CodigoAgente = StructuralObject.SetValidValue(value, true, "CodigoAgente")
			Me.ReportPropertyChanged("CodigoAgente")
		End Set
	End Property
	Private _CodigoAgente As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Agente() As String
		Get
			Return Me._Agente
		End Get
		Set
			Me.ReportPropertyChanging("Agente")
			Me._Agente = StructuralObject.SetValidValue(value, true, "Agente")
			Me.ReportPropertyChanged("Agente")
		End Set
	End Property
	Private _Agente As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property Oficina() As String
		Get
			Return Me._Oficina
		End Get
		Set
			Me.ReportPropertyChanging("Oficina")
			Me._Oficina = StructuralObject.SetValidValue(value, true, "Oficina")
			Me.ReportPropertyChanged("Oficina")
		End Set
	End Property
	Private _Oficina As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property CodigoSubAgente() As String
		Get
			Return Me._CodigoSubAgente
		End Get
		Set
			Me.ReportPropertyChanging("CodigoSubAgente")
			Me._CodigoSubAgente = StructuralObject.SetValidValue(value, true, "CodigoSubAgente")
			Me.ReportPropertyChanged("CodigoSubAgente")
		End Set
	End Property
	Private _CodigoSubAgente As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property SubAgente() As String
		Get
			Return Me._SubAgente
		End Get
		Set
			Me.ReportPropertyChanging("SubAgente")
			Me._SubAgente = StructuralObject.SetValidValue(value, true, "SubAgente")
			Me.ReportPropertyChanged("SubAgente")
		End Set
	End Property
	Private _SubAgente As String
	
	<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property NumeroGestiones() As System.Nullable(Of Long)
		Get
			Return Me._NumeroGestiones
		End Get
		Set
			' Uses Nullable(Of Long), unlike the Integer ids, so a count above Integer.MaxValue
			' fits. Like the other nullable members, it has no unchanged-value guard.
			Me.ReportPropertyChanging("NumeroGestiones")
			Me._NumeroGestiones = StructuralObject.SetValidValue(value, "NumeroGestiones")
			Me.ReportPropertyChanged("NumeroGestiones")
		End Set
	End Property
	Private _NumeroGestiones As System.Nullable(Of Long)
	
	#End Region

End Class
