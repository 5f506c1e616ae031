Option Explicit On

Imports System
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="conexionesbd"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class conexionesbd
	Inherits EntityObject
	
	#Region "Factory Method"
	
	'''<summary>
	''' Create a new conexionesbd object.
	'''</summary>
	'''<param name="idconexionesbd">Initial value of the idconexionesbd property.</param>
	'''<param name="idgrupobd">Initial value of the idgrupobd property.</param>
	Public Overloads Shared Function Createconexionesbd(ByVal idconexionesbd As Integer, ByVal idgrupobd As Integer) As conexionesbd
		Dim conexionesbd As New conexionesbd()
		conexionesbd.idconexionesbd = idconexionesbd
		conexionesbd.idgrupobd = idgrupobd
		Return conexionesbd
	End Function
	
	#End Region
	
	#Region "Primitive Properties"
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idconexionesbd() As Integer
		Get
			Return Me._idconexionesbd
		End Get
		Set
			If (Me._idconexionesbd <> value) Then
				Me.ReportPropertyChanging("idconexionesbd")
				Me._idconexionesbd = StructuralObject.SetValidValue(value, "idconexionesbd")
				Me.ReportPropertyChanged("idconexionesbd")
			End If
		End Set
	End Property
	Private _idconexionesbd As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idgrupobd() As Integer
		Get
			Return Me._idgrupobd
		End Get
		Set
			Me.ReportPropertyChanging("idgrupobd")
			Me._idgrupobd = StructuralObject.SetValidValue(value, "idgrupobd")
			Me.ReportPropertyChanged("idgrupobd")
		End Set
	End Property
	Private _idgrupobd As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ServidorLocal() As String
		Get
			Return Me._ServidorLocal
		End Get
		Set
			Me.ReportPropertyChanging("ServidorLocal")
			Me._ServidorLocal = StructuralObject.SetValidValue(value, true, "ServidorLocal")
			Me.ReportPropertyChanged("ServidorLocal")
		End Set
	End Property
	Private _ServidorLocal As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ServidorRemoto() As String
		Get
			Return Me._ServidorRemoto
		End Get
		Set
			Me.ReportPropertyChanging("ServidorRemoto")
			Me._ServidorRemoto = StructuralObject.SetValidValue(value, true, "ServidorRemoto")
			Me.ReportPropertyChanged("ServidorRemoto")
		End Set
	End Property
	Private _ServidorRemoto As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property PuertoLocal() As Nullable(Of Integer)
		Get
			Return Me._PuertoLocal
		End Get
		Set
			Me.ReportPropertyChanging("PuertoLocal")
			Me._PuertoLocal = StructuralObject.SetValidValue(value, "PuertoLocal")
			Me.ReportPropertyChanged("PuertoLocal")
		End Set
	End Property
	Private _PuertoLocal As Nullable(Of Integer)
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property PuertoRemoto() As Nullable(Of Integer)
		Get
			Return Me._PuertoRemoto
		End Get
		Set
			Me.ReportPropertyChanging("PuertoRemoto")
			Me._PuertoRemoto = StructuralObject.SetValidValue(value, "PuertoRemoto")
			Me.ReportPropertyChanged("PuertoRemoto")
		End Set
	End Property
	Private _PuertoRemoto As Nullable(Of Integer)
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Usuario() As String
		Get
			Return Me._Usuario
		End Get
		Set
			Me.ReportPropertyChanging("Usuario")
			Me._Usuario = StructuralObject.SetValidValue(value, true, "Usuario")
			Me.ReportPropertyChanged("Usuario")
		End Set
	End Property
	Private _Usuario As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Password() As String
		Get
			Return Me._Password
		End Get
		Set
			Me.ReportPropertyChanging("Password")
			Me._Password = StructuralObject.SetValidValue(value, true, "Password")
			Me.ReportPropertyChanged("Password")
		End Set
	End Property
	Private _Password As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Esquema() As String
		Get
			Return Me._Esquema
		End Get
		Set
			Me.ReportPropertyChanging("Esquema")
			Me._Esquema = StructuralObject.SetValidValue(value, true, "Esquema")
			Me.ReportPropertyChanged("Esquema")
		End Set
	End Property
	Private _Esquema As String
	
	#End Region
	
	#Region "Navigation Properties"
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "Conexionesbd_Grupobd", "grupobd")>  _
	Public Property grupobd() As grupobd
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("gestionseltefenModel.Conexionesbd_Grupobd", "grupobd").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("gestionseltefenModel.Conexionesbd_Grupobd", "grupobd").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property grupobdReference() As EntityReference(Of grupobd)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("gestionseltefenModel.Conexionesbd_Grupobd", "grupobd")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of grupobd)("gestionseltefenModel.Conexionesbd_Grupobd", "grupobd", value)
			End If
		End Set
	End Property
	
	#End Region
	
End Class

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="cuentasceldasinformescontables"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class cuentasceldasinformescontables
	Inherits EntityObject
	
	#Region "Factory Method"
	
	'''<summary>
	''' Create a new cuentasceldasinformescontables object.
	'''</summary>
	'''<param name="idCuenta">Initial value of the idCuenta property.</param>
	'''<param name="numeroCuenta">Initial value of the NumeroCuenta property.</param>
	'''<param name="factor">Initial value of the Factor property.</param>
	'''<param name="soloSiPositivo">Initial value of the SoloSiPositivo property.</param>
	'''<param name="soloSiNegativo">Initial value of the SoloSiNegativo property.</param>
	Public Overloads Shared Function Createcuentasceldasinformescontables(ByVal idCuenta As Integer, ByVal numeroCuenta As String, ByVal factor As Integer, ByVal soloSiPositivo As Boolean, ByVal soloSiNegativo As Boolean) As cuentasceldasinformescontables
		Dim cuentasceldasinformescontables As New cuentasceldasinformescontables()
		cuentasceldasinformescontables.idCuenta = idCuenta
		cuentasceldasinformescontables.NumeroCuenta = numeroCuenta
		cuentasceldasinformescontables.Factor = factor
		cuentasceldasinformescontables.SoloSiPositivo = soloSiPositivo
		cuentasceldasinformescontables.SoloSiNegativo = soloSiNegativo
		Return cuentasceldasinformescontables
	End Function
	
	#End Region
	
	#Region "Primitive Properties"
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idCuenta() As Integer
		Get
			Return Me._idCuenta
		End Get
		Set
			If (Me._idCuenta <> value) Then
				Me.ReportPropertyChanging("idCuenta")
				Me._idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
				Me.ReportPropertyChanged("idCuenta")
			End If
		End Set
	End Property
	Private _idCuenta As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property NumeroCuenta() As String
		Get
			Return Me._NumeroCuenta
		End Get
		Set
			Me.ReportPropertyChanging("NumeroCuenta")
			Me._NumeroCuenta = StructuralObject.SetValidValue(value, false, "NumeroCuenta")
			Me.ReportPropertyChanged("NumeroCuenta")
		End Set
	End Property
	Private _NumeroCuenta As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property Factor() As Integer
		Get
			Return Me._Factor
		End Get
		Set
			Me.ReportPropertyChanging("Factor")
			Me._Factor = StructuralObject.SetValidValue(value, "Factor")
			Me.ReportPropertyChanged("Factor")
		End Set
	End Property
	Private _Factor As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property SoloSiPositivo() As Boolean
		Get
			Return Me._SoloSiPositivo
		End Get
		Set
			Me.ReportPropertyChanging("SoloSiPositivo")
			Me._SoloSiPositivo = StructuralObject.SetValidValue(value, "SoloSiPositivo")
			Me.ReportPropertyChanged("SoloSiPositivo")
		End Set
	End Property
	Private _SoloSiPositivo As Boolean
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property SoloSiNegativo() As Boolean
		Get
			Return Me._SoloSiNegativo
		End Get
		Set
			Me.ReportPropertyChanging("SoloSiNegativo")
			Me._SoloSiNegativo = StructuralObject.SetValidValue(value, "SoloSiNegativo")
			Me.ReportPropertyChanged("SoloSiNegativo")
		End Set
	End Property
	Private _SoloSiNegativo As Boolean
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property idCelda() As Nullable(Of Integer)
		Get
			Return Me._idCelda
		End Get
		Set
			Me.ReportPropertyChanging("idCelda")
			Me._idCelda = StructuralObject.SetValidValue(value, "idCelda")
			Me.ReportPropertyChanged("idCelda")
		End Set
	End Property
	Private _idCelda As Nullable(Of Integer)
	
	#End Region
	
	#Region "Navigation Properties"
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables")>  _
	Public Property celdasinformescontables() As celdasinformescontables
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of celdasinformescontables)("gestionseltefenModel.cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of celdasinformescontables)("gestionseltefenModel.cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property celdasinformescontablesReference() As EntityReference(Of celdasinformescontables)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of celdasinformescontables)("gestionseltefenModel.cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of celdasinformescontables)("gestionseltefenModel.cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables", value)
			End If
		End Set
	End Property
	
	#End Region
	
End Class

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="cuentascorreo"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class cuentascorreo
	Inherits EntityObject
	
	#Region "Factory Method"
	
	'''<summary>
	''' Create a new cuentascorreo object.
	'''</summary>
	'''<param name="idCuenta">Initial value of the idCuenta property.</param>
	'''<param name="sSL">Initial value of the SSL property.</param>
	'''<param name="deshabilitada">Initial value of the Deshabilitada property.</param>
	Public Overloads Shared Function Createcuentascorreo(ByVal idCuenta As Integer, ByVal sSL As Boolean, ByVal deshabilitada As Boolean) As cuentascorreo
		Dim cuentascorreo As New cuentascorreo()
		cuentascorreo.idCuenta = idCuenta
		cuentascorreo.SSL = sSL
		cuentascorreo.Deshabilitada = deshabilitada
		Return cuentascorreo
	End Function
	
	#End Region
	
	#Region "Primitive Properties"
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idCuenta() As Integer
		Get
			Return Me._idCuenta
		End Get
		Set
			If (Me._idCuenta <> value) Then
				Me.ReportPropertyChanging("idCuenta")
				Me._idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
				Me.ReportPropertyChanged("idCuenta")
			End If
		End Set
	End Property
	Private _idCuenta As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Codigo() As String
		Get
			Return Me._Codigo
		End Get
		Set
			Me.ReportPropertyChanging("Codigo")
			Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
			Me.ReportPropertyChanged("Codigo")
		End Set
	End Property
	Private _Codigo As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ServidorSMTP() As String
		Get
			Return Me._ServidorSMTP
		End Get
		Set
			Me.ReportPropertyChanging("ServidorSMTP")
			Me._ServidorSMTP = StructuralObject.SetValidValue(value, true, "ServidorSMTP")
			Me.ReportPropertyChanged("ServidorSMTP")
		End Set
	End Property
	Private _ServidorSMTP As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Remitente() As String
		Get
			Return Me._Remitente
		End Get
		Set
			Me.ReportPropertyChanging("Remitente")
			Me._Remitente = StructuralObject.SetValidValue(value, true, "Remitente")
			Me.ReportPropertyChanged("Remitente")
		End Set
	End Property
	Private _Remitente As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property CuentaCorreo() As String
		Get
			Return Me._CuentaCorreo
		End Get
		Set
			Me.ReportPropertyChanging("CuentaCorreo")
			Me._CuentaCorreo = StructuralObject.SetValidValue(value, true, "CuentaCorreo")
			Me.ReportPropertyChanged("CuentaCorreo")
		End Set
	End Property
	Private _CuentaCorreo As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Password() As String
		Get
			Return Me._Password
		End Get
		Set
			Me.ReportPropertyChanging("Password")
			Me._Password = StructuralObject.SetValidValue(value, true, "Password")
			Me.ReportPropertyChanged("Password")
		End Set
	End Property
	Private _Password As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Puerto() As Nullable(Of Integer)
		Get
			Return Me._Puerto
		End Get
		Set
			Me.ReportPropertyChanging("Puerto")
			Me._Puerto = StructuralObject.SetValidValue(value, "Puerto")
			Me.ReportPropertyChanged("Puerto")
		End Set
	End Property
	Private _Puerto As Nullable(Of Integer)
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property SSL() As Boolean
		Get
			Return Me._SSL
		End Get
		Set
			Me.ReportPropertyChanging("SSL")
			Me._SSL = StructuralObject.SetValidValue(value, "SSL")
			Me.ReportPropertyChanged("SSL")
		End Set
	End Property
	Private _SSL As Boolean
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property Deshabilitada() As Boolean
		Get
			Return Me._Deshabilitada
		End Get
		Set
			Me.ReportPropertyChanging("Deshabilitada")
			Me._Deshabilitada = StructuralObject.SetValidValue(value, "Deshabilitada")
			Me.ReportPropertyChanged("Deshabilitada")
		End Set
	End Property
	Private _Deshabilitada As Boolean
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ResponderA() As String
		Get
			Return Me._ResponderA
		End Get
		Set
			Me.ReportPropertyChanging("ResponderA")
			Me._ResponderA = StructuralObject.SetValidValue(value, true, "ResponderA")
			Me.ReportPropertyChanged("ResponderA")
		End Set
	End Property
	Private _ResponderA As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ParametroConexion1() As String
		Get
			Return Me._ParametroConexion1
		End Get
		Set
			Me.ReportPropertyChanging("ParametroConexion1")
			Me._ParametroConexion1 = StructuralObject.SetValidValue(value, true, "ParametroConexion1")
			Me.ReportPropertyChanged("ParametroConexion1")
		End Set
	End Property
	Private _ParametroConexion1 As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ParametroConexion2() As String
		Get
			Return Me._ParametroConexion2
		End Get
		Set
			Me.ReportPropertyChanging("ParametroConexion2")
			Me._ParametroConexion2 = StructuralObject.SetValidValue(value, true, "ParametroConexion2")
			Me.ReportPropertyChanged("ParametroConexion2")
		End Set
	End Property
	Private _ParametroConexion2 As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property FechaAvisoCaducidadCredenciales() As Nullable(Of Date)
		Get
			Return Me._FechaAvisoCaducidadCredenciales
		End Get
		Set
			Me.ReportPropertyChanging("FechaAvisoCaducidadCredenciales")
			Me._FechaAvisoCaducidadCredenciales = StructuralObject.SetValidValue(value, "FechaAvisoCaducidadCredenciales")
			Me.ReportPropertyChanged("FechaAvisoCaducidadCredenciales")
		End Set
	End Property
	Private _FechaAvisoCaducidadCredenciales As Nullable(Of Date)
	
	#End Region
	
	#Region "Navigation Properties"
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "correos_cuentas", "correos")>  _
	Public Property correos() As EntityCollection(Of correos)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("gestionseltefenModel.correos_cuentas", "correos")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("gestionseltefenModel.correos_cuentas", "correos", value)
			End If
		End Set
	End Property
	
	#End Region
	
End Class

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="departamentos"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class departamentos
	Inherits EntityObject
	
	#Region "Factory Method"
	
	'''<summary>
	''' Create a new departamentos object.
	'''</summary>
	'''<param name="idDepartamentos">Initial value of the idDepartamentos property.</param>
	'''<param name="descripcion">Initial value of the Descripcion property.</param>
	'''<param name="idUsuarioResponsable">Initial value of the idUsuarioResponsable property.</param>
	Public Overloads Shared Function Createdepartamentos(ByVal idDepartamentos As Integer, ByVal descripcion As String, ByVal idUsuarioResponsable As Integer) As departamentos
		Dim departamentos As New departamentos()
		departamentos.idDepartamentos = idDepartamentos
		departamentos.Descripcion = descripcion
		departamentos.idUsuarioResponsable = idUsuarioResponsable
		Return departamentos
	End Function
	
	#End Region
	
	#Region "Primitive Properties"
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idDepartamentos() As Integer
		Get
			Return Me._idDepartamentos
		End Get
		Set
			If (Me._idDepartamentos <> value) Then
				Me.ReportPropertyChanging("idDepartamentos")
				Me._idDepartamentos = StructuralObject.SetValidValue(value, "idDepartamentos")
				Me.ReportPropertyChanged("idDepartamentos")
			End If
		End Set
	End Property
	Private _idDepartamentos As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			Me.ReportPropertyChanging("Descripcion")
			Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
			Me.ReportPropertyChanged("Descripcion")
		End Set
	End Property
	Private _Descripcion As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idUsuarioResponsable() As Integer
		Get
			Return Me._idUsuarioResponsable
		End Get
		Set
			Me.ReportPropertyChanging("idUsuarioResponsable")
			Me._idUsuarioResponsable = StructuralObject.SetValidValue(value, "idUsuarioResponsable")
			Me.ReportPropertyChanged("idUsuarioResponsable")
		End Set
	End Property
	Private _idUsuarioResponsable As Integer
	
	#End Region
	
	#Region "Navigation Properties"
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentos_usuarios", "usuarios")>  _
	Public Property usuarios() As usuarios
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.departamentos_usuarios", "usuarios").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.departamentos_usuarios", "usuarios").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property usuariosReference() As EntityReference(Of usuarios)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.departamentos_usuarios", "usuarios")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.departamentos_usuarios", "usuarios", value)
			End If
		End Set
	End Property
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentosmiembros_departamentos", "departamentosmiembros")>  _
	Public Property departamentosmiembros() As EntityCollection(Of departamentosmiembros)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of departamentosmiembros)("gestionseltefenModel.departamentosmiembros_departamentos", "departamentosmiembros")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of departamentosmiembros)("gestionseltefenModel.departamentosmiembros_departamentos", "departamentosmiembros", value)
			End If
		End Set
	End Property
	
	#End Region
	
End Class
