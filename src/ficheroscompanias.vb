' Maps one row of the ficheroscompanias table as an Entity Framework EntityObject that holds an
' uploaded company file: its raw bytes in Fichero, a SHA1 text, dates, a numeric Tipo, the owning
' company and optional user, and flags for what the file contains. Every scalar setter wraps the
' field write in ReportPropertyChanging and ReportPropertyChanged so the object context can record
' the old and new values. The navigation properties go through the RelationshipManager, using
' association names that must match the gestionseltefenModel model. Createficheroscompanias builds
' an instance with the required columns. ContieneMovimientosDeRecibos inspects the stored bytes
' when called and does not read any stored flag.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports bdGestionSeltefen.ficheroscompanias

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ficheroscompanias")>
<DataContractAttribute(IsReference:=True)>
Public Class ficheroscompanias
	Inherits EntityObject

	''' <summary>
	''' Backing field for the entity key. Unlike the other setters, the idFichero setter only
	''' reports a change when the value really differs.
	''' </summary>
	Private _idFichero As Integer
	Private _FechaCreacion As DateTime
	''' <summary>
	''' These nullable dates stay Nothing until something sets them; Createficheroscompanias never
	''' assigns them.
	''' </summary>
	Private _FechaProcesado As Nullable(Of DateTime)
	Private _FechaError As Nullable(Of DateTime)
	Private _NombreFichero As String
	Private _Tipo As Integer
	Private _idUsuario As Nullable(Of Integer)
	Private _idCompania As Integer
	''' <summary>
	''' Raw file content. ContieneMovimientosDeRecibos deserializes it again on every call, so this
	''' class caches no parsed form.
	''' </summary>
	Private _Fichero As Byte()
	Private _SHA1 As String
	Private _ProcesadoSinRecibosCorrectos As Boolean
	Private _Observaciones As String
	Private _Version As String
	Private _ContieneRecibos As Boolean
	Private _ContienePolizas As Boolean
	Private _ContieneSiniestros As Boolean
	Private _ContieneLiquidaciones As Boolean

	''' <summary>
	''' Numeric codes for the kind of file. The class stores Tipo as a plain Integer and never
	''' converts it to this enum itself.
	''' </summary>
	Public Enum TipoFicheroCompania
		POLIZAS_EIAC = 1
		RECIBOS_EIAC = 2
		MOVIMIENTOS_RECIBOS_EIAC = 3
		SINIESTROS_EIAC = 4
		MOVIMIENTOS_SINIESTROS_EIAC = 5
		LIQUIDACIONES_EIAC = 5
		RECIBOS_PATRIA_HISPANA = 12
		RECIBOS_PREVISION_MALLORQUINA = 12
		CARTERA_COMPLETA_EIAC = 98
		DESCONOCIDO = 99
	End Enum

	''' <summary>
	''' Reports whether the stored file holds receipt movement records by deserializing Fichero and
	''' scanning its items. It returns False both when none are found and when the file cannot be
	''' read, so a caller cannot tell those two cases apart.
	''' </summary>
	Public Function ContieneMovimientosDeRecibos() As Boolean
		Try
			' Only the exact text "6.0" is handled. Any other Version text, including Nothing,
			' goes to Case Else and returns False without touching Fichero.
			Select Case Version
				Case "6.0"
					' Passes the raw bytes and the target type to tsl5.Utilidades.Deserializa. If
					' the result is of another type, the CType throws; if it is Nothing, the next
					' line throws. Both cases end in the Catch and return False.
					Dim procesoEIAC As ProcesosEIAC_V6.ProcesosEIAC = CType(tsl5.Utilidades.Deserializa(Me.Fichero, GetType(ProcesosEIAC_V6.ProcesosEIAC), False), ProcesosEIAC_V6.ProcesosEIAC)
					' Checks both levels, so a document with no Objetos or no Items returns False
					' instead of throwing a NullReferenceException.
					If procesoEIAC.Objetos IsNot Nothing AndAlso procesoEIAC.Objetos.Items IsNot Nothing Then
						' Matches exact runtime types with Is, so only items whose type is
						' tipo_movimientorecibo itself count, not subclasses of it. A list holding
						' one such item among any number of other items gives True; a list with
						' none gives False.
						Return procesoEIAC.Objetos.Items.Any(Function(x) x.GetType Is GetType(ProcesosEIAC_V6.tipo_movimientorecibo))
					Else
						Return False
					End If
				' Every version other than 6.0 is treated as having no receipt movements.
				Case Else
					Return False

			End Select
		Catch ex As Exception
			' Swallows every exception raised while deserializing or scanning, so unreadable file
			' content gives False and the caller does not see an error.
			Return False
		End Try
	End Function

	''' <summary>
	''' Builds a new instance from the non-nullable columns only; nothing here adds it to a context.
	''' The assignments go through the property setters, so they raise change notifications like any
	''' later edit. Nullable columns such as Fichero, SHA1, NombreFichero, idUsuario and Version
	''' stay Nothing until set.
	''' </summary>
	Public Shared Function Createficheroscompanias(ByVal idFichero As Integer, ByVal fechaCreacion As DateTime, ByVal tipo As Integer, ByVal idCompania As Integer, ByVal procesadoSinRecibosCorrectos As Boolean, ByVal contieneRecibos As Boolean, ByVal contienePolizas As Boolean, ByVal contieneSiniestros As Boolean, ByVal contieneLiquidaciones As Boolean) As ficheroscompanias
		Dim nuevoFichero As ficheroscompanias = New ficheroscompanias()
		nuevoFichero.idFichero = idFichero
		nuevoFichero.FechaCreacion = fechaCreacion
		nuevoFichero.Tipo = tipo
		nuevoFichero.idCompania = idCompania
		nuevoFichero.ProcesadoSinRecibosCorrectos = procesadoSinRecibosCorrectos
		nuevoFichero.ContieneRecibos = contieneRecibos
		nuevoFichero.ContienePolizas = contienePolizas
		nuevoFichero.ContieneSiniestros = contieneSiniestros
		nuevoFichero.ContieneLiquidaciones = contieneLiquidaciones
		Return nuevoFichero
	End Function

	''' <summary>
	''' EntityKeyProperty:=True makes idFichero the identity the context uses to track this row.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property idFichero() As Integer
		Get
			Return _idFichero
		End Get
		Set(ByVal value As Integer)
			' Assigning the current key again is a no-op with no notifications. A different value
			' is reported as a key change, which Entity Framework refuses for an entity it already
			' tracks, so set the key before attaching.
			If (_idFichero <> value) Then
				ReportPropertyChanging("idFichero")
				_idFichero = StructuralObject.SetValidValue(value, "idFichero")
				ReportPropertyChanged("idFichero")
			End If
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property FechaCreacion() As DateTime
		Get
			Return _FechaCreacion
		End Get
		Set(ByVal value As DateTime)
			' Changing must come before the field write and Changed after it, so the tracker
			' captures the old value first. This setter and the ones below report even when the
			' new value equals the old one.
			ReportPropertyChanging("FechaCreacion")
			_FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
			ReportPropertyChanged("FechaCreacion")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property FechaProcesado() As Nullable(Of DateTime)
		Get
			Return _FechaProcesado
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaProcesado")
			_FechaProcesado = StructuralObject.SetValidValue(value, "FechaProcesado")
			ReportPropertyChanged("FechaProcesado")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property FechaError() As Nullable(Of DateTime)
		Get
			Return _FechaError
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaError")
			_FechaError = StructuralObject.SetValidValue(value, "FechaError")
			ReportPropertyChanged("FechaError")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property NombreFichero() As String
		Get
			Return _NombreFichero
		End Get
		Set(ByVal value As String)
			ReportPropertyChanging("NombreFichero")
			' With the isNullable argument True, SetValidValue accepts Nothing for this column;
			' passing False would make it reject Nothing.
			_NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
			ReportPropertyChanged("NombreFichero")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Tipo() As Integer
		Get
			Return _Tipo
		End Get
		Set(ByVal value As Integer)
			ReportPropertyChanging("Tipo")
			' Stored as a plain Integer, so any number is accepted, including ones with no
			' TipoFicheroCompania name.
			_Tipo = StructuralObject.SetValidValue(value, "Tipo")
			ReportPropertyChanged("Tipo")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property idUsuario() As Nullable(Of Integer)
		Get
			Return _idUsuario
		End Get
		Set(ByVal value As Nullable(Of Integer))
			ReportPropertyChanging("idUsuario")
			_idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
			ReportPropertyChanged("idUsuario")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property idCompania() As Integer
		Get
			Return _idCompania
		End Get
		Set(ByVal value As Integer)
			ReportPropertyChanging("idCompania")
			_idCompania = StructuralObject.SetValidValue(value, "idCompania")
			ReportPropertyChanged("idCompania")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property Fichero() As Byte()
		Get
			' To change the content, assign a whole new array through the setter. Editing the
			' returned array in place never goes through ReportPropertyChanging or
			' ReportPropertyChanged.
			Return StructuralObject.GetValidValue(_Fichero)
		End Get
		Set(ByVal value As Byte())
			ReportPropertyChanging("Fichero")
			_Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
			ReportPropertyChanged("Fichero")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property SHA1() As String
		Get
			Return _SHA1
		End Get
		Set(ByVal value As String)
			ReportPropertyChanging("SHA1")
			' Stored exactly as given. Nothing in this class compares it with the bytes in
			' Fichero.
			_SHA1 = StructuralObject.SetValidValue(value, True, "SHA1")
			ReportPropertyChanged("SHA1")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property ProcesadoSinRecibosCorrectos() As Boolean
		Get
			Return _ProcesadoSinRecibosCorrectos
		End Get
		Set(ByVal value As Boolean)
			ReportPropertyChanging("ProcesadoSinRecibosCorrectos")
			_ProcesadoSinRecibosCorrectos = StructuralObject.SetValidValue(value, "ProcesadoSinRecibosCorrectos")
			ReportPropertyChanged("ProcesadoSinRecibosCorrectos")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property Observaciones() As String
		Get
			Return _Observaciones
		End Get
		Set(ByVal value As String)
			ReportPropertyChanging("Observaciones")
			_Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
			ReportPropertyChanged("Observaciones")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property Version() As String
		Get
			Return _Version
		End Get
		Set(ByVal value As String)
			ReportPropertyChanging("Version")
			' This text picks the branch in ContieneMovimientosDeRecibos; only "6.0" leads to
			' parsing Fichero.
			_Version = StructuralObject.SetValidValue(value, True, "Version")
			ReportPropertyChanged("Version")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property ContieneRecibos() As Boolean
		Get
			Return _ContieneRecibos
		End Get
		Set(ByVal value As Boolean)
			ReportPropertyChanging("ContieneRecibos")
			_ContieneRecibos = StructuralObject.SetValidValue(value, "ContieneRecibos")
			ReportPropertyChanged("ContieneRecibos")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property ContienePolizas() As Boolean
		Get
			Return _ContienePolizas
		End Get
		Set(ByVal value As Boolean)
			ReportPropertyChanging("ContienePolizas")
			_ContienePolizas = StructuralObject.SetValidValue(value, "ContienePolizas")
			ReportPropertyChanged("ContienePolizas")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property ContieneSiniestros() As Boolean
		Get
			Return _ContieneSiniestros
		End Get
		Set(ByVal value As Boolean)
			ReportPropertyChanging("ContieneSiniestros")
			_ContieneSiniestros = StructuralObject.SetValidValue(value, "ContieneSiniestros")
			ReportPropertyChanged("ContieneSiniestros")
		End Set
	End Property

	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property ContieneLiquidaciones() As Boolean
		Get
			Return _ContieneLiquidaciones
		End Get
		Set(ByVal value As Boolean)
			ReportPropertyChanging("ContieneLiquidaciones")
			_ContieneLiquidaciones = StructuralObject.SetValidValue(value, "ContieneLiquidaciones")
			ReportPropertyChanged("ContieneLiquidaciones")
		End Set
	End Property

	''' <summary>
	''' XmlIgnore and SoapIgnore stop the XML and SOAP serializers from walking into related rows.
	''' DataMember together with IsReference:=True on the class lets the data contract serializer
	''' include those rows while keeping shared references intact.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_actualizacionessiniestros_ficheroscompania", "actualizacionessiniestros_eiac")>
	Public Property actualizacionessiniestros_eiac() As EntityCollection(Of actualizacionessiniestros_eiac)
		Get
			' The association name here must carry the model namespace and match the one in the
			' attribute above. The RelationshipManager resolves it at run time, so a mismatch only
			' fails when the property is used.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of actualizacionessiniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestros_ficheroscompania", "actualizacionessiniestros_eiac")
		End Get
		Set(ByVal value As EntityCollection(Of actualizacionessiniestros_eiac))
			' Nothing is ignored, so the existing collection stays in place; this setter cannot
			' clear the relationship.
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of actualizacionessiniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestros_ficheroscompania", "actualizacionessiniestros_eiac", value)
			End If
		End Set
	End Property

	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficheroscompanias_companias", "companias")>
	Public Property companias() As companias
		Get
			' Returns Nothing when no company is linked or the related row has not been loaded
			' into the context.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.ficheroscompanias_companias", "companias").Value
		End Get
		Set(ByVal value As companias)
			' Assigning Value, including Nothing, changes the relationship itself. This setter
			' does not write the idCompania scalar.
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.ficheroscompanias_companias", "companias").Value = value
		End Set
	End Property

	<BrowsableAttribute(False)>
	<DataMemberAttribute()>
	Public Property companiasReference() As EntityReference(Of companias)
		Get
			' Gives the EntityReference itself, for example to check IsLoaded or call Load before
			' reading companias.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.ficheroscompanias_companias", "companias")
		End Get
		Set(ByVal value As EntityReference(Of companias))
			' Like the collection setters, a Nothing value is ignored rather than clearing the
			' reference.
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.ficheroscompanias_companias", "companias", value)
			End If
		End Set
	End Property

	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficheroscompanias_usuarios", "usuarios")>
	Public Property usuarios() As usuarios
		Get
			' Same pattern as companias, for the optional link that idUsuario also describes. It
			' returns Nothing when no user is linked or the row has not been loaded.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.ficheroscompanias_usuarios", "usuarios").Value
		End Get
		Set(ByVal value As usuarios)
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.ficheroscompanias_usuarios", "usuarios").Value = value
		End Set
	End Property

	<BrowsableAttribute(False)>
	<DataMemberAttribute()>
	Public Property usuariosReference() As EntityReference(Of usuarios)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.ficheroscompanias_usuarios", "usuarios")
		End Get
		Set(ByVal value As EntityReference(Of usuarios))
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.ficheroscompanias_usuarios", "usuarios", value)
			End If
		End Set
	End Property

	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseiac_ficheroscompania", "siniestros_eiac")>
	Public Property siniestros_eiac() As EntityCollection(Of siniestros_eiac)
		Get
			' The same association-name rule as actualizacionessiniestros_eiac applies here and to
			' each collection below.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestroseiac_ficheroscompania", "siniestros_eiac")
		End Get
		Set(ByVal value As EntityCollection(Of siniestros_eiac))
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestroseiac_ficheroscompania", "siniestros_eiac", value)
			End If
		End Set
	End Property

	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_ficheroscompanias", "polizassg")>
	Public Property polizassg() As EntityCollection(Of polizassg)
		Get
			' Each read asks the RelationshipManager again, so the collection reflects whatever
			' related polizassg rows the context has loaded at that moment.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_ficheroscompanias", "polizassg")
		End Get
		Set(ByVal value As EntityCollection(Of polizassg))
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_ficheroscompanias", "polizassg", value)
			End If
		End Set
	End Property

	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "recibos_ficheroscompania", "recibos")>
	Public Property recibos() As EntityCollection(Of recibos)
		Get
			' Same lookup through the recibos_ficheroscompania association. This collection is
			' separate from the ContieneRecibos flag, which nothing here keeps in step with it.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("gestionseltefenModel.recibos_ficheroscompania", "recibos")
		End Get
		Set(ByVal value As EntityCollection(Of recibos))
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("gestionseltefenModel.recibos_ficheroscompania", "recibos", value)
			End If
		End Set
	End Property

	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "registrosactualizados_ficheroscompanias", "registrosactualizados")>
	Public Property registrosactualizados() As EntityCollection(Of registrosactualizados)
		Get
			' A collection setter that receives Nothing leaves the existing registrosactualizados
			' collection unchanged, as in the other collections above.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosactualizados)("gestionseltefenModel.registrosactualizados_ficheroscompanias", "registrosactualizados")
		End Get
		Set(ByVal value As EntityCollection(Of registrosactualizados))
			If (value IsNot Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosactualizados)("gestionseltefenModel.registrosactualizados_ficheroscompanias", "registrosactualizados", value)
			End If
		End Set
	End Property

End Class
