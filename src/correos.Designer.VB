Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="correos")>
<DataContractAttribute(IsReference:=True)>
Public Class correos
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    Public Class CorreoReducido
        Public Property idCorreo As Integer
        Public Property Destinatario As String
        Public Property Asunto As String
        Public Property FechaCreacion As Date
        Public Property FechaAnulacion As Nullable(Of Date)
        Public Property MensajeError As String
        Public Property Aplicacion As String
        Public Property CodigoAplicacion As String
    End Class

    Public Shared Function GeneraRegistroCorreo(ByVal bd As gestionseltefenEntities, ByVal Asunto As String, ByVal Cuerpo As String, ByVal cuenta As cuentascorreo, ByVal Destinatario As String _
                                                , Optional ByVal Copia As String = "", Optional ByVal CopiaOculta As String = "", Optional ByVal idfichero As Integer? = Nothing _
                                                , Optional MarcarComoAnulado As Boolean = False, Optional ByVal Remitente As String = "", Optional ByVal ResponderA As String = "") As Integer
        Dim idCorreo As Integer = 0

        Try
            If bd Is Nothing Then
                bd = gestionseltefenEntities.NuevoContexto(False, False, True, Nothing, True, Nothing)
            End If
            Dim sSQL As String = ""
            Dim correos As New correos With {
                .Asunto = Asunto, .Cuerpo = Cuerpo, .Destinatario = Destinatario, .Copia = Copia,
                .CopiaOculta = CopiaOculta, .DireccionRespuesta = If(ResponderA <> "", ResponderA, cuenta.ResponderA),
                .FechaCreacion = Utilidades.AhoraMysql(bd), .idcuenta = cuenta.idCuenta,
                .Remitente = If(Remitente <> "", Remitente, cuenta.Remitente), .idFicheroAdjunto = idfichero
            }

            If MarcarComoAnulado Then
                correos.FechaAnulacion = Now
            End If

            bd.correos.AddObject(correos)
            bd.GuardarCambios()

            Return correos.idcorreo
        Catch ex As Exception
            Debug.Write(ex.Message)
            Throw New Exception(ex.Message, ex)
        End Try

    End Function


    Public Shared Function GeneraRegistroCorreoConAdjunto(ByVal bd As gestionseltefenEntities, ByVal Asunto As String, ByVal Cuerpo As String, ByVal cuenta As cuentascorreo,
                                                          ByVal Fichero As Byte(), ByVal NombreFichero As String, ByVal DescripcionFichero As String, ByVal Destinatario As String _
                                                          , Optional ByVal Copia As String = "", Optional ByVal CopiaOculta As String = "",
                                                          Optional MarcarComoAnulado As Boolean = False, Optional ByVal Remitente As String = "",
                                                          Optional ByVal idAplicacion As Integer? = Nothing, Optional ByVal CodigoAplicacion As String = "") As Integer
        Dim idCorreo As Integer = 0

        Try
            If bd Is Nothing Then
                bd = gestionseltefenEntities.NuevoContexto(False, False, True, Nothing, True, Nothing)
            End If
            Dim idEnumFichero As Integer = (From x In bd.enumeraciones Where x.Codigo = "TIPFIC.ADJCOR").First().idEnumeracion

            Dim ficherosadjuntos As New ficheros With {
            .idTipo = idEnumFichero,
            .Descripcion = DescripcionFichero,
            .Fichero = Fichero,
            .NombreFichero = NombreFichero
        }
            bd.ficheros.AddObject(ficherosadjuntos)
            bd.SaveChanges()

            Dim correos As New correos With {
                .Asunto = Asunto, .Cuerpo = Cuerpo, .Destinatario = Destinatario, .Copia = Copia, .CopiaOculta = CopiaOculta, .DireccionRespuesta = cuenta.ResponderA,
                .FechaCreacion = Utilidades.AhoraMysql(bd), .idcuenta = cuenta.idCuenta,
                .Remitente = If(Remitente <> "", Remitente, cuenta.Remitente), .idFicheroAdjunto = ficherosadjuntos.idFichero, .idAplicacion = idAplicacion, .CodigoAplicacion = CodigoAplicacion
            }

            If MarcarComoAnulado Then
                correos.FechaAnulacion = Now
            End If

            bd.correos.AddObject(correos)
            bd.GuardarCambios()

            Return correos.idcorreo
        Catch ex As Exception
            Debug.Write(ex.Message)
            Throw
        End Try

    End Function

    Public Shared Function GeneraRegistroCorreoVariosFicheros(ByVal bd As gestionseltefenEntities, ByVal Asunto As String, ByVal Cuerpo As String, ByVal cuenta As cuentascorreo,
                                                          ByVal Destinatario As String, Optional idficheros As List(Of Integer) = Nothing, Optional ByVal FechaAnulacion As Date? = Nothing) As Integer
        Try

            Dim sSQL As String = ""

            Dim correos As New correos With {
                    .Asunto = Asunto, .Cuerpo = Cuerpo, .Destinatario = Destinatario, .DireccionRespuesta = cuenta.Remitente,
                    .FechaCreacion = Utilidades.AhoraMysql(bd), .idcuenta = cuenta.idCuenta,
                    .Remitente = cuenta.Remitente, .FechaAnulacion = FechaAnulacion
                }
            If idficheros IsNot Nothing Then
                For Each f In idficheros

                    Dim fafdj As New ficherosadjuntos With {.idFichero = f}
                    correos.ficherosadjuntos.Add(fafdj)
                Next
            End If
            bd.correos.AddObject(correos)
            bd.GuardarCambios()

            Return correos.idcorreo

        Catch ex As Exception
            Throw New Exception("Error en GeneraRegistroCorreoVariosFicheros. Asunto:" + Asunto + " " + ex.Message, ex)
        End Try
    End Function

    Public ReadOnly Property FicheroAdjunto As String
        Get
            If Me.idFicheroAdjunto.HasValue Then
                Return Me.ficheros.NombreFichero
            Else
                Return ""
            End If
        End Get
    End Property

    Private _idcorreo As Global.System.Int32
    Private _idcuenta As Global.System.Nullable(Of Global.System.Int32)
    Private _Remitente As Global.System.String
    Private _Destinatario As Global.System.String
    Private _Copia As Global.System.String
    Private _CopiaOculta As Global.System.String
    Private _DireccionRespuesta As Global.System.String
    Private _Asunto As Global.System.String
    Private _Cuerpo As Global.System.String
    Private _RutaFicheroAdjunto As Global.System.String
    Private _idFicheroAdjunto As Global.System.Nullable(Of Global.System.Int32)
    Private _FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)
    Private _FechaEnvio As Global.System.Nullable(Of Global.System.DateTime)
    Private _FechaUltimoIntento As Global.System.Nullable(Of Global.System.DateTime)
    Private _FechaAnulacion As Global.System.Nullable(Of Global.System.DateTime)
    Private _FechaAvisoError As Global.System.Nullable(Of Global.System.DateTime)
    Private _idAplicacion As Global.System.Nullable(Of Global.System.Int32)
    Private _CodigoAplicacion As Global.System.String
    Private _Reciclable As Global.System.Boolean
    Private _DescripcionError As Global.System.String

    Public Shared Function Createcorreos(idcorreo As Global.System.Int32, reciclable As Global.System.Boolean) As correos
        Dim correos As correos = New correos
        correos.idcorreo = idcorreo
        correos.Reciclable = reciclable
        Return correos
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idcorreo() As Global.System.Int32
        Get
            Return _idcorreo
        End Get
        Set(value As Global.System.Int32)
            If (_idcorreo <> value) Then
                ReportPropertyChanging("idcorreo")
                _idcorreo = StructuralObject.SetValidValue(value, "idcorreo")
                ReportPropertyChanged("idcorreo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idcuenta() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idcuenta
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idcuenta")
            _idcuenta = StructuralObject.SetValidValue(value, "idcuenta")
            ReportPropertyChanged("idcuenta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Remitente() As Global.System.String
        Get
            Return _Remitente
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("Remitente")
            _Remitente = StructuralObject.SetValidValue(value, True, "Remitente")
            ReportPropertyChanged("Remitente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Destinatario() As Global.System.String
        Get
            Return _Destinatario
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("Destinatario")
            _Destinatario = StructuralObject.SetValidValue(value, True, "Destinatario")
            ReportPropertyChanged("Destinatario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Copia() As Global.System.String
        Get
            Return _Copia
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("Copia")
            _Copia = StructuralObject.SetValidValue(value, True, "Copia")
            ReportPropertyChanged("Copia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CopiaOculta() As Global.System.String
        Get
            Return _CopiaOculta
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("CopiaOculta")
            _CopiaOculta = StructuralObject.SetValidValue(value, True, "CopiaOculta")
            ReportPropertyChanged("CopiaOculta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionRespuesta() As Global.System.String
        Get
            Return _DireccionRespuesta
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("DireccionRespuesta")
            _DireccionRespuesta = StructuralObject.SetValidValue(value, True, "DireccionRespuesta")
            ReportPropertyChanged("DireccionRespuesta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Asunto() As Global.System.String
        Get
            Return _Asunto
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("Asunto")
            _Asunto = StructuralObject.SetValidValue(value, True, "Asunto")
            ReportPropertyChanged("Asunto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Cuerpo() As Global.System.String
        Get
            Return _Cuerpo
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("Cuerpo")
            _Cuerpo = StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RutaFicheroAdjunto() As Global.System.String
        Get
            Return _RutaFicheroAdjunto
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("RutaFicheroAdjunto")
            _RutaFicheroAdjunto = StructuralObject.SetValidValue(value, True, "RutaFicheroAdjunto")
            ReportPropertyChanged("RutaFicheroAdjunto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroAdjunto() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idFicheroAdjunto
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idFicheroAdjunto")
            _idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            ReportPropertyChanged("idFicheroAdjunto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEnvio() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaEnvio
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaEnvio")
            _FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            ReportPropertyChanged("FechaEnvio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimoIntento() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaUltimoIntento
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaUltimoIntento")
            _FechaUltimoIntento = StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            ReportPropertyChanged("FechaUltimoIntento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAnulacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAvisoError() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAvisoError
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaAvisoError")
            _FechaAvisoError = StructuralObject.SetValidValue(value, "FechaAvisoError")
            ReportPropertyChanged("FechaAvisoError")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idAplicacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoAplicacion() As Global.System.String
        Get
            Return _CodigoAplicacion
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("CodigoAplicacion")
            _CodigoAplicacion = StructuralObject.SetValidValue(value, True, "CodigoAplicacion")
            ReportPropertyChanged("CodigoAplicacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Reciclable() As Global.System.Boolean
        Get
            Return _Reciclable
        End Get
        Set(value As Global.System.Boolean)
            ReportPropertyChanging("Reciclable")
            _Reciclable = StructuralObject.SetValidValue(value, "Reciclable")
            ReportPropertyChanged("Reciclable")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionError() As Global.System.String
        Get
            Return _DescripcionError
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("DescripcionError")
            _DescripcionError = StructuralObject.SetValidValue(value, True, "DescripcionError")
            ReportPropertyChanged("DescripcionError")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "correos_cuentas", "cuentascorreo")>
    Public Property cuentascorreo() As cuentascorreo
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestionseltefenModel.correos_cuentas", "cuentascorreo").Value
        End Get
        Set(value As cuentascorreo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestionseltefenModel.correos_cuentas", "cuentascorreo").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestionseltefenModel.correos_cuentas", "cuentascorreo")
        End Get
        Set(value As EntityReference(Of cuentascorreo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("gestionseltefenModel.correos_cuentas", "cuentascorreo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "correos_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.correos_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.correos_ficheros", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.correos_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.correos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_correos", "documentospolizassg")>
    Public Property documentospolizassg() As EntityCollection(Of documentospolizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_correos", "documentospolizassg")
        End Get
        Set(value As EntityCollection(Of documentospolizassg))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_correos", "documentospolizassg", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficherosadjuntos_correos", "ficherosadjuntos")>
    Public Property ficherosadjuntos() As EntityCollection(Of ficherosadjuntos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficherosadjuntos)("gestionseltefenModel.ficherosadjuntos_correos", "ficherosadjuntos")
        End Get
        Set(value As EntityCollection(Of ficherosadjuntos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficherosadjuntos)("gestionseltefenModel.ficherosadjuntos_correos", "ficherosadjuntos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_correos", "gestionesrecibos")>
    Public Property gestionesrecibos() As EntityCollection(Of gestionesrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesrecibos)("gestionseltefenModel.gestionesrecibos_correos", "gestionesrecibos")
        End Get
        Set(value As EntityCollection(Of gestionesrecibos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesrecibos)("gestionseltefenModel.gestionesrecibos_correos", "gestionesrecibos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesvarias_correos", "gestionesvarias")>
    Public Property gestionesvarias() As EntityCollection(Of gestionesvarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesvarias)("gestionseltefenModel.gestionesvarias_correos", "gestionesvarias")
        End Get
        Set(value As EntityCollection(Of gestionesvarias))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesvarias)("gestionseltefenModel.gestionesvarias_correos", "gestionesvarias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_correos", "liquidacionesagentes")>
    Public Property liquidacionesagentes() As EntityCollection(Of liquidacionesagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_correos", "liquidacionesagentes")
        End Get
        Set(value As EntityCollection(Of liquidacionesagentes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_correos", "liquidacionesagentes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_correos", "pagosliquidacionescias")>
    Public Property pagosliquidacionescias() As EntityCollection(Of pagosliquidacionescias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagosliquidacionescias)("gestionseltefenModel.pagosliquidacionescias_correos", "pagosliquidacionescias")
        End Get
        Set(value As EntityCollection(Of pagosliquidacionescias))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagosliquidacionescias)("gestionseltefenModel.pagosliquidacionescias_correos", "pagosliquidacionescias", value)
            End If
        End Set
    End Property
End Class
