Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5
Imports tsl5.Extensiones

'''<summary>
'''No hay documentación disponible.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="siniestros")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class siniestros
    Inherits EntityObject

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property idPoliza_Nulable As Integer?
        Get
            Return If(idPoliza = 0, CType(Nothing, Integer?), idPoliza)
        End Get
        Set(value As Integer?)
            If value IsNot Nothing Then
                idPoliza = value
            End If
        End Set
    End Property

    Private _CifContrarioTmpEsNulo As Boolean = True
    Private _CifContrarioTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property CifContrarioTmp As String
        Get
            If _CifContrarioTmpEsNulo Then
                If entidades Is Nothing Then
                    Return ""
                Else
                    _CifContrarioTmp = entidades.CIF
                    _CifContrarioTmpEsNulo = False
                    Return entidades.CIF
                End If
            Else
                Return _CifContrarioTmp
            End If
        End Get
        Set(value As String)
            _CifContrarioTmp = value
            _CifContrarioTmpEsNulo = False
            If entidades IsNot Nothing Then
                If value.NothingAVacio = "" Then
                    entidades.CIF = Nothing
                Else
                    entidades.CIF = value
                End If
            End If
            OnPropertyChanged("CifContrarioTmp")
            OnPropertyChanged("RazonSocialContrarioTmp")
            OnPropertyChanged("CodigoPostalContrarioTmp")
            OnPropertyChanged("DomicilioContrarioTmp")
            OnPropertyChanged("CodigoPoblacionContrarioTmp")
            OnPropertyChanged("PoblacionContrarioTmp")
            OnPropertyChanged("ProvinciaContrarioTmp")
            OnPropertyChanged("TelefonoContrario1Tmp")
            OnPropertyChanged("TelefonoContrario2Tmp")
            OnPropertyChanged("EmailContrarioTmp")
        End Set
    End Property
    Private _RazonSocialContrarioTmpEsNulo As Boolean = True
    Private _RazonSocialContrarioTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property RazonSocialContrarioTmp As String
        Get
            If _RazonSocialContrarioTmpEsNulo Then
                If entidades Is Nothing Then
                    Return ""
                Else

                    Dim vResult As String
                    If entidades.RazonSocial = "" Then
                        vResult = entidades.Apellidos + ", " + entidades.Nombre
                        vResult = vResult.Trim.Trim(",")
                    Else
                        vResult = entidades.RazonSocial
                    End If
                    _RazonSocialContrarioTmpEsNulo = False
                    _RazonSocialContrarioTmp = vResult
                    Return vResult

                End If
            Else
                Return _RazonSocialContrarioTmp
            End If
        End Get
        Set(value As String)
            _RazonSocialContrarioTmp = value
            _RazonSocialContrarioTmpEsNulo = False
            If entidades IsNot Nothing Then
                entidades.RazonSocial = value
                If entidades.CIF.NothingAVacio <> "" AndAlso "1234567890X".Contains(entidades.CIF.Substring(0, 1)) AndAlso value.Contains(",") Then
                    entidades.Apellidos = value.Split(",")(0).Trim
                    entidades.Nombre = value.Split(",")(1).Trim
                End If
            End If
            OnPropertyChanged("RazonSocialContrarioTmp")
        End Set
    End Property
    Private _CodigoPostalContrarioTmpEsNulo As Boolean = True
    Private _CodigoPostalContrarioTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property CodigoPostalContrarioTmp As String
        Get
            If _CodigoPostalContrarioTmpEsNulo Then
                If entidades Is Nothing OrElse entidades.DireccionPrincipal Is Nothing Then
                    Return ""
                Else
                    _CodigoPostalContrarioTmp = entidades.DireccionPrincipal.CodigoPostal
                    _CodigoPostalContrarioTmpEsNulo = False
                    Return entidades.DireccionPrincipal.CodigoPostal
                End If
            Else
                Return _CodigoPostalContrarioTmp
            End If
        End Get
        Set(value As String)
            _CodigoPostalContrarioTmp = value
            _CodigoPostalContrarioTmpEsNulo = False
            If entidades IsNot Nothing AndAlso entidades.DireccionPrincipal IsNot Nothing Then
                entidades.DireccionPrincipal.CodigoPostal = value
            End If
            OnPropertyChanged("CodigoPostalContrarioTmp")
        End Set
    End Property
    Private _DomicilioContrarioTmpEsNulo As Boolean = True
    Private _DomicilioContrarioTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property DomicilioContrarioTmp As String
        Get
            If _DomicilioContrarioTmpEsNulo Then
                If entidades Is Nothing OrElse entidades.DireccionPrincipal Is Nothing Then
                    Return ""
                Else
                    _DomicilioContrarioTmp = entidades.DireccionPrincipal.Direccion
                    _DomicilioContrarioTmpEsNulo = False
                    Return entidades.DireccionPrincipal.Direccion
                End If

            Else
                Return _DomicilioContrarioTmp
            End If

        End Get
        Set(value As String)
            _DomicilioContrarioTmp = value
            _DomicilioContrarioTmpEsNulo = False
            If entidades IsNot Nothing AndAlso entidades.DireccionPrincipal IsNot Nothing Then
                entidades.DireccionPrincipal.Direccion = value
            End If
            OnPropertyChanged("DomicilioContrarioTmp")
        End Set
    End Property
    Private _CodigoPoblacionContrarioTmpEsNulo As Boolean = True
    Private _CodigoPoblacionContrarioTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property CodigoPoblacionContrarioTmp As String
        Get
            If _CodigoPoblacionContrarioTmpEsNulo Then

                If entidades Is Nothing OrElse entidades.DireccionPrincipal Is Nothing OrElse entidades.DireccionPrincipal.municipios Is Nothing Then
                    If entidades IsNot Nothing AndAlso entidades.DireccionPrincipal IsNot Nothing AndAlso entidades.DireccionPrincipal.municipios Is Nothing Then
                        If entidades.DireccionPrincipal.CodigoPostal.NothingAVacio <> "" Then
                            Using vBDR As New gestionseltefenEntities
                                Dim vCP = (From x In vBDR.codigospostales Where x.CodigoPostal = entidades.DireccionPrincipal.CodigoPostal).FirstOrDefault
                                If vCP Is Nothing Then Return ""
                                entidades.DireccionPrincipal.CodigoMunicipio = vCP.CodigoMunicipio
                                _CodigoPoblacionContrarioTmp = vCP.CodigoMunicipio
                                _CodigoPoblacionContrarioTmpEsNulo = False
                                Return _CodigoPoblacionContrarioTmp
                            End Using
                        Else
                            Return ""
                        End If
                    Else
                        Return ""
                    End If
                Else
                    _CodigoPoblacionContrarioTmp = entidades.DireccionPrincipal.CodigoMunicipio
                    _CodigoPoblacionContrarioTmpEsNulo = False
                    Return entidades.DireccionPrincipal.CodigoMunicipio
                End If
            Else
                Return _CodigoPoblacionContrarioTmp
            End If
        End Get
        Set(value As String)
            _CodigoPoblacionContrarioTmp = value
            _CodigoPoblacionContrarioTmpEsNulo = False
            If entidades IsNot Nothing AndAlso entidades.DireccionPrincipal IsNot Nothing Then
                entidades.DireccionPrincipal.CodigoMunicipio = value
            End If
            OnPropertyChanged("CodigoPoblacionContrarioTmp")
            OnPropertyChanged("PoblacionContrarioTmp")
            OnPropertyChanged("ProvinciaContrarioTmp")
        End Set
    End Property
    Public ReadOnly Property PoblacionContrarioTmp As String
        Get
            Return municipios.ObtienePoblacion(CodigoPoblacionContrarioTmp)
        End Get
    End Property
    Public ReadOnly Property ProvinciaContrarioTmp As String
        Get
            Return municipios.ObtieneProvincia(CodigoPoblacionContrarioTmp)
        End Get
    End Property
    Private _TelefonoContrario1TmpEsNulo As Boolean = True
    Private _TelefonoContrario1Tmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property TelefonoContrario1Tmp As String
        Get
            If _TelefonoContrario1TmpEsNulo Then
                If entidades Is Nothing Then
                    Return ""
                Else
                    _TelefonoContrario1Tmp = entidades.Telefono1
                    _TelefonoContrario1TmpEsNulo = False
                    Return entidades.Telefono1
                End If
            Else
                Return _TelefonoContrario1Tmp
            End If
        End Get
        Set(value As String)
            _TelefonoContrario1Tmp = value
            _TelefonoContrario1TmpEsNulo = False
            If entidades IsNot Nothing Then
                entidades.Telefono1 = value
            End If
            OnPropertyChanged("TelefonoContrario1Tmp")
        End Set
    End Property
    Private _TelefonoContrario2TmpEsNulo As Boolean = True
    Private _TelefonoContrario2Tmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property TelefonoContrario2Tmp As String
        Get
            If _TelefonoContrario2TmpEsNulo Then
                If entidades Is Nothing Then
                    Return ""
                Else
                    _TelefonoContrario2Tmp = entidades.Telefono2
                    _TelefonoContrario2TmpEsNulo = False
                    Return entidades.Telefono2
                End If
            Else
                Return _TelefonoContrario2Tmp
            End If
        End Get
        Set(value As String)
            _TelefonoContrario2Tmp = value
            _TelefonoContrario2TmpEsNulo = False
            If entidades IsNot Nothing Then
                entidades.Telefono2 = value
            End If
            OnPropertyChanged("TelefonoContrario2Tmp")
        End Set
    End Property
    Private _EmailContrarioTmpEsNulo As Boolean = True
    Private _EmailContrarioTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property EmailContrarioTmp As String
        Get
            If _EmailContrarioTmpEsNulo Then
                If entidades Is Nothing Then
                    Return ""
                Else
                    _EmailContrarioTmp = entidades.Email
                    _EmailContrarioTmpEsNulo = False
                    Return entidades.Email
                End If
            Else
                Return _EmailContrarioTmp
            End If
        End Get
        Set(value As String)
            _EmailContrarioTmp = value
            _EmailContrarioTmpEsNulo = False
            If entidades IsNot Nothing Then
                entidades.Email = value
            End If
            OnPropertyChanged("EmailContrarioTmp")
        End Set
    End Property
    ''' <summary>
    ''' Sirve para refrescar las propiedades temporales en caso de que haya cambios desde los controles de empresas externas
    ''' </summary>
    Public Sub ReiniciaValoresTMPContrario()
        _CifContrarioTmpEsNulo = True
        _RazonSocialContrarioTmpEsNulo = True
        _CodigoPoblacionContrarioTmpEsNulo = True
        _CodigoPostalContrarioTmpEsNulo = True
        _DomicilioContrarioTmpEsNulo = True
        _TelefonoContrario1TmpEsNulo = True
        _TelefonoContrario2TmpEsNulo = True
        _EmailContrarioTmpEsNulo = True
    End Sub
    Private _CifTallerTmpEsNulo As Boolean = True
    Private _CifTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property CifTallerTmp As String
        Get
            If _CifTallerTmpEsNulo Then
                If entidades1 Is Nothing Then
                    Return ""
                Else
                    _CifTallerTmp = entidades1.CIF
                    _CifTallerTmpEsNulo = False
                    Return entidades1.CIF
                End If
            Else
                Return _CifTallerTmp
            End If
        End Get
        Set(value As String)
            _CifTallerTmp = value
            _CifTallerTmpEsNulo = False
            If entidades1 IsNot Nothing Then
                If value.NothingAVacio = "" Then
                    entidades1.CIF = Nothing
                Else
                    entidades1.CIF = value
                End If
            End If
            OnPropertyChanged("CifTallerTmp")
            OnPropertyChanged("RazonSocialTallerTmp")
            OnPropertyChanged("CodigoPostalTallerTmp")
            OnPropertyChanged("DomicilioTallerTmp")
            OnPropertyChanged("CodigoPoblacionTallerTmp")
            OnPropertyChanged("PoblacionTallerTmp")
            OnPropertyChanged("ProvinciaTallerTmp")
            OnPropertyChanged("TelefonoTallerTmp")
            OnPropertyChanged("EmailTallerTmp")
        End Set
    End Property
    Private _RazonSocialTallerTmpEsNulo As Boolean = True
    Private _RazonSocialTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property RazonSocialTallerTmp As String
        Get
            If _RazonSocialTallerTmpEsNulo Then
                If entidades1 Is Nothing Then
                    Return ""
                Else
                    Dim vResult As String
                    If entidades1.RazonSocial.NothingAVacio = "" Then
                        vResult = entidades1.Apellidos + ", " + entidades1.Nombre
                        vResult = vResult.Trim.Trim(",")
                    Else
                        vResult = entidades1.RazonSocial
                    End If
                    _RazonSocialTallerTmpEsNulo = False
                    _RazonSocialTallerTmp = vResult
                    Return vResult

                End If
            Else
                Return _RazonSocialTallerTmp
            End If
        End Get
        Set(value As String)
            _RazonSocialTallerTmp = value
            _RazonSocialTallerTmpEsNulo = False
            If entidades1 IsNot Nothing Then
                entidades1.RazonSocial = value
                If entidades1.CIF.NothingAVacio <> "" AndAlso "1234567890X".Contains(entidades1.CIF.Substring(0, 1)) AndAlso value.Contains(",") Then
                    entidades1.Apellidos = value.Split(",")(0).Trim
                    entidades1.Nombre = value.Split(",")(1).Trim
                End If
            End If
            OnPropertyChanged("RazonSocialTallerTmp")
        End Set
    End Property
    Private _CodigoPostalTallerTmpEsNulo As Boolean = True
    Public _CodigoPostalTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property CodigoPostalTallerTmp As String
        Get
            If _CodigoPostalTallerTmpEsNulo Then
                If entidades1 IsNot Nothing AndAlso entidades1.DireccionPrincipal IsNot Nothing Then
                    _CodigoPostalTallerTmp = entidades1.DireccionPrincipal.CodigoPostal
                    _CodigoPostalTallerTmpEsNulo = False
                    Return entidades1.DireccionPrincipal.CodigoPostal
                Else
                    Return ""
                End If
            Else
                Return _CodigoPostalTallerTmp
            End If
        End Get
        Set(value As String)
            _CodigoPostalTallerTmp = value
            _CodigoPostalTallerTmpEsNulo = False
            If entidades1 IsNot Nothing AndAlso entidades1.DireccionPrincipal IsNot Nothing Then
                entidades1.DireccionPrincipal.CodigoPostal = value
            End If
            OnPropertyChanged("CodigoPostalTallerTmp")
        End Set
    End Property
    Private _DomicilioTallerTmpEsNulo As Boolean = True
    Private _DomicilioTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property DomicilioTallerTmp As String
        Get
            If _DomicilioTallerTmpEsNulo Then
                If entidades1 IsNot Nothing AndAlso entidades1.DireccionPrincipal IsNot Nothing Then
                    _DomicilioTallerTmp = entidades1.DireccionPrincipal.Direccion.NothingAVacio
                    _DomicilioTallerTmpEsNulo = False
                    Return entidades1.DireccionPrincipal.Direccion
                Else
                    Return ""
                End If
            Else
                Return _DomicilioTallerTmp
            End If
        End Get
        Set(value As String)
            _DomicilioTallerTmp = value
            _DomicilioTallerTmpEsNulo = False
            If entidades1 IsNot Nothing AndAlso entidades1.DireccionPrincipal IsNot Nothing Then
                entidades1.DireccionPrincipal.Direccion = value
            End If
            OnPropertyChanged("DomicilioTallerTmp")
        End Set
    End Property
    Private _CodigoPoblacionTallerTmpEsNulo As Boolean = True
    Private _CodigoPoblacionTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property CodigoPoblacionTallerTmp As String
        Get
            If _CodigoPoblacionTallerTmpEsNulo Then

                If entidades1 Is Nothing OrElse entidades1.DireccionPrincipal Is Nothing OrElse entidades1.DireccionPrincipal.municipios Is Nothing Then
                    If entidades1 IsNot Nothing AndAlso entidades1.DireccionPrincipal IsNot Nothing AndAlso entidades1.DireccionPrincipal.municipios Is Nothing Then
                        If entidades1.DireccionPrincipal.CodigoPostal.NothingAVacio <> "" Then
                            Using vBDR As New gestionseltefenEntities
                                Dim vCP = (From x In vBDR.codigospostales Where x.CodigoPostal = entidades1.DireccionPrincipal.CodigoPostal).FirstOrDefault
                                If vCP Is Nothing Then Return ""
                                entidades1.DireccionPrincipal.CodigoMunicipio = vCP.CodigoMunicipio
                                _CodigoPoblacionTallerTmp = vCP.CodigoMunicipio
                                _CodigoPoblacionTallerTmpEsNulo = False
                                Return _CodigoPoblacionTallerTmp
                            End Using
                        Else
                            Return ""
                        End If
                    Else
                        Return ""
                    End If
                Else
                    _CodigoPoblacionTallerTmp = entidades1.DireccionPrincipal.CodigoMunicipio
                    _CodigoPoblacionTallerTmpEsNulo = False
                    Return entidades1.DireccionPrincipal.CodigoMunicipio
                End If

            Else
                Return _CodigoPoblacionTallerTmp
            End If

        End Get
        Set(value As String)
            _CodigoPoblacionTallerTmp = value
            _CodigoPoblacionTallerTmpEsNulo = False
            If entidades1 IsNot Nothing AndAlso entidades1.DireccionPrincipal IsNot Nothing Then
                entidades1.DireccionPrincipal.CodigoMunicipio = value
            End If
            OnPropertyChanged("CodigoPoblacionTallerTmp")
            OnPropertyChanged("PoblacionTallerTmp")
            OnPropertyChanged("ProvinciaTallerTmp")
        End Set
    End Property
    Public ReadOnly Property PoblacionTallerTmp As String
        Get
            Return municipios.ObtienePoblacion(CodigoPoblacionTallerTmp)
        End Get
    End Property
    Public ReadOnly Property ProvinciaTallerTmp As String
        Get
            Return municipios.ObtieneProvincia(CodigoPoblacionTallerTmp)
        End Get
    End Property
    Private _TelefonoTallerTmpEsNulo As Boolean = True
    Private _TelefonoTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property TelefonoTallerTmp As String
        Get
            If _TelefonoTallerTmpEsNulo Then
                If entidades1 IsNot Nothing Then
                    _TelefonoTallerTmp = entidades1.Telefono1
                    _TelefonoTallerTmpEsNulo = False
                    Return entidades1.Telefono1
                Else
                    Return ""
                End If
            Else
                Return _TelefonoTallerTmp
            End If
        End Get
        Set(value As String)
            _TelefonoTallerTmp = value
            _TelefonoTallerTmpEsNulo = False
            If entidades1 IsNot Nothing Then
                entidades1.Telefono1 = value
            End If
            OnPropertyChanged("TelefonoTallerTmp")
        End Set
    End Property
    Private _EmailTallerTmpEsNulo As Boolean = True
    Private _EmailTallerTmp As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public Property EmailTallerTmp As String
        Get
            If _EmailTallerTmpEsNulo Then
                If entidades1 Is Nothing Then
                    Return ""
                Else
                    _EmailTallerTmp = entidades1.Email
                    _EmailTallerTmpEsNulo = False
                    Return entidades1.Email
                End If
            Else
                Return _EmailTallerTmp
            End If
        End Get
        Set(value As String)
            _EmailTallerTmp = value
            _EmailTallerTmpEsNulo = False
            If entidades1 IsNot Nothing Then
                entidades1.Email = value
            End If
            OnPropertyChanged("EmailTallerTmp")
        End Set
    End Property
    ''' <summary>
    ''' Sirve para refrescar las propiedades temporales en caso de que haya cambios desde los controles de empresas externas
    ''' </summary>
    Public Sub ReiniciaValoresTMPTaller()
        _CifTallerTmpEsNulo = True
        _RazonSocialTallerTmpEsNulo = True
        _CodigoPoblacionTallerTmpEsNulo = True
        _CodigoPostalTallerTmpEsNulo = True
        _DomicilioTallerTmpEsNulo = True
        _TelefonoTallerTmpEsNulo = True
        _EmailTallerTmpEsNulo = True
    End Sub
    Friend Shared Sub GuardandoCambios(bd As gestionseltefenEntities)
        Dim vecms = bd.ObjectStateManager.GetObjectStateEntries(System.Data.Entity.EntityState.Added).Where(Function(x) x.EntitySet.Name.ToLower = "gestionessiniestros")
        AsignaidUsuarioCreadorGestionesSiniestros(bd, vecms)
        vecms = bd.ObjectStateManager.GetObjectStateEntries(System.Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "gestionessiniestros")
        AsignaidUsuarioModificadorGestionesSiniestros(bd, vecms)

    End Sub

    Private Shared Sub AsignaidUsuarioCreadorGestionesSiniestros(bd As gestionseltefenEntities, ms As IEnumerable(Of System.Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 And Utilidades.dsc.idUsuario > 0 Then
                Dim vAhora = bbdd.AhoraMysql(bd)
                For Each m In ms
                    Dim vm = DirectCast(m.Entity, gestionessiniestros)
                    vm.idUsuarioCreador = Utilidades.dsc.idUsuario
                    vm.idUsuarioModificador = Utilidades.dsc.idUsuario
                    vm.FechaModificacion = vAhora
                Next
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Shared Sub AsignaidUsuarioModificadorGestionesSiniestros(bd As gestionseltefenEntities, ms As IEnumerable(Of System.Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 And Utilidades.dsc.idUsuario > 0 Then
                Dim vAhora = bbdd.AhoraMysql(bd)
                For Each m In ms
                    Dim vm = DirectCast(m.Entity, gestionessiniestros)
                    vm.idUsuarioModificador = Utilidades.dsc.idUsuario
                    vm.FechaModificacion = vAhora
                Next
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Create a new siniestros object.
    ''' </summary>
    ''' <param name="idSiniestro">Initial value of the idSiniestro property.</param>
    ''' <param name="idPoliza">Initial value of the idPoliza property.</param>
    ''' <param name="pendienteDeCobro">Initial value of the PendienteDeCobro property.</param>
    Public Shared Function Createsiniestros(idSiniestro As Global.System.Int32, idPoliza As Global.System.Int32, pendienteDeCobro As Global.System.Boolean) As siniestros
        Dim siniestros As New siniestros()
        siniestros.idSiniestro = idSiniestro
        siniestros.idPoliza = idPoliza
        siniestros.PendienteDeCobro = pendienteDeCobro
        Return siniestros
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSiniestro() As Global.System.Int32
        Get
            Return _idSiniestro
        End Get
        Set(value As Global.System.Int32)
            If (_idSiniestro <> value) Then
                ReportPropertyChanging("idSiniestro")
                _idSiniestro = StructuralObject.SetValidValue(value, "idSiniestro")
                ReportPropertyChanged("idSiniestro")
            End If
        End Set
    End Property
    Private _idSiniestro As Global.System.Int32
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza() As Global.System.Int32
        Get
            Return _idPoliza
        End Get
        Set(value As Global.System.Int32)
            ReportPropertyChanging("idPoliza")
            _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As Global.System.Int32
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaCompania() As Global.System.String
        Get
            Return _ReferenciaCompania
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("ReferenciaCompania")
            _ReferenciaCompania = StructuralObject.SetValidValue(value, True, "ReferenciaCompania")
            ReportPropertyChanged("ReferenciaCompania")
        End Set
    End Property
    Private _ReferenciaCompania As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCulpa() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idCulpa
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idCulpa")
            _idCulpa = StructuralObject.SetValidValue(value, "idCulpa")
            ReportPropertyChanged("idCulpa")
        End Set
    End Property
    Private _idCulpa As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAccidente() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAccidente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaAccidente")
            _FechaAccidente = StructuralObject.SetValidValue(value, "FechaAccidente")
            ReportPropertyChanged("FechaAccidente")
        End Set
    End Property
    Private _FechaAccidente As Global.System.Nullable(Of Global.System.DateTime)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTramitacion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idTramitacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idTramitacion")
            _idTramitacion = StructuralObject.SetValidValue(value, "idTramitacion")
            ReportPropertyChanged("idTramitacion")
        End Set
    End Property
    Private _idTramitacion As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCierre() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaCierre
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaCierre")
            _FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property
    Private _FechaCierre As Global.System.Nullable(Of Global.System.DateTime)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PendienteDeCobro() As Global.System.Boolean
        Get
            Return _PendienteDeCobro
        End Get
        Set(value As Global.System.Boolean)
            ReportPropertyChanging("PendienteDeCobro")
            _PendienteDeCobro = StructuralObject.SetValidValue(value, "PendienteDeCobro")
            ReportPropertyChanged("PendienteDeCobro")
        End Set
    End Property
    Private _PendienteDeCobro As Global.System.Boolean
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CantidadPagarSeltefen() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return _CantidadPagarSeltefen
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            ReportPropertyChanging("CantidadPagarSeltefen")
            _CantidadPagarSeltefen = StructuralObject.SetValidValue(value, "CantidadPagarSeltefen")
            ReportPropertyChanged("CantidadPagarSeltefen")
        End Set
    End Property
    Private _CantidadPagarSeltefen As Global.System.Nullable(Of Global.System.Double)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEntidadContrario() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idEntidadContrario
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idEntidadContrario")
            _idEntidadContrario = StructuralObject.SetValidValue(value, "idEntidadContrario")
            ReportPropertyChanged("idEntidadContrario")
        End Set
    End Property
    Private _idEntidadContrario As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DanosCliente() As Global.System.String
        Get
            Return _DanosCliente
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("DanosCliente")
            _DanosCliente = StructuralObject.SetValidValue(value, True, "DanosCliente")
            ReportPropertyChanged("DanosCliente")
        End Set
    End Property
    Private _DanosCliente As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DanosContrario() As Global.System.String
        Get
            Return _DanosContrario
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("DanosContrario")
            _DanosContrario = StructuralObject.SetValidValue(value, True, "DanosContrario")
            ReportPropertyChanged("DanosContrario")
        End Set
    End Property
    Private _DanosContrario As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEntidadTaller() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idEntidadTaller
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idEntidadTaller")
            _idEntidadTaller = StructuralObject.SetValidValue(value, "idEntidadTaller")
            ReportPropertyChanged("idEntidadTaller")
        End Set
    End Property
    Private _idEntidadTaller As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As Global.System.String
        Get
            Return _Observaciones
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property MatriculaContrario() As Global.System.String
        Get
            Return _MatriculaContrario
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("MatriculaContrario")
            _MatriculaContrario = StructuralObject.SetValidValue(value, True, "MatriculaContrario")
            ReportPropertyChanged("MatriculaContrario")
        End Set
    End Property
    Private _MatriculaContrario As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaSeltefenHP() As Global.System.String
        Get
            Return _ReferenciaSeltefenHP
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("ReferenciaSeltefenHP")
            _ReferenciaSeltefenHP = StructuralObject.SetValidValue(value, True, "ReferenciaSeltefenHP")
            ReportPropertyChanged("ReferenciaSeltefenHP")
        End Set
    End Property
    Private _ReferenciaSeltefenHP As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionSiniestro() As Global.System.String
        Get
            Return _DescripcionSiniestro
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("DescripcionSiniestro")
            _DescripcionSiniestro = StructuralObject.SetValidValue(value, True, "DescripcionSiniestro")
            ReportPropertyChanged("DescripcionSiniestro")
        End Set
    End Property
    Private _DescripcionSiniestro As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroPolizaContrario() As Global.System.String
        Get
            Return _NumeroPolizaContrario
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("NumeroPolizaContrario")
            _NumeroPolizaContrario = StructuralObject.SetValidValue(value, True, "NumeroPolizaContrario")
            ReportPropertyChanged("NumeroPolizaContrario")
        End Set
    End Property
    Private _NumeroPolizaContrario As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BienContrario() As Global.System.String
        Get
            Return _BienContrario
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("BienContrario")
            _BienContrario = StructuralObject.SetValidValue(value, True, "BienContrario")
            ReportPropertyChanged("BienContrario")
        End Set
    End Property
    Private _BienContrario As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAlta
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As Global.System.Nullable(Of Global.System.DateTime)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BienesAsegurados() As Global.System.String
        Get
            Return _BienesAsegurados
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("BienesAsegurados")
            _BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property
    Private _BienesAsegurados As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaProximoRecordatorio() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaProximoRecordatorio
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaProximoRecordatorio")
            _FechaProximoRecordatorio = StructuralObject.SetValidValue(value, "FechaProximoRecordatorio")
            ReportPropertyChanged("FechaProximoRecordatorio")
        End Set
    End Property
    Private _FechaProximoRecordatorio As Global.System.Nullable(Of Global.System.DateTime)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CiaContrario() As Global.System.String
        Get
            Return _CiaContrario
        End Get
        Set(value As Global.System.String)
            ReportPropertyChanging("CiaContrario")
            _CiaContrario = StructuralObject.SetValidValue(value, True, "CiaContrario")
            ReportPropertyChanged("CiaContrario")
        End Set
    End Property
    Private _CiaContrario As Global.System.String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaModificacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaModificacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentossiniestros_siniestros", "documentossiniestros")>
    Public Property documentossiniestros() As EntityCollection(Of documentossiniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentossiniestros)("gestionseltefenModel.documentossiniestros_siniestros", "documentossiniestros")
        End Get
        Set(value As EntityCollection(Of documentossiniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentossiniestros)("gestionseltefenModel.documentossiniestros_siniestros", "documentossiniestros", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_contrario", "entidades")>
    Public Property entidades() As entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.siniestros_contrario", "entidades").Value
        End Get
        Set(value As entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.siniestros_contrario", "entidades").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.siniestros_contrario", "entidades")
        End Get
        Set(value As EntityReference(Of entidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.siniestros_contrario", "entidades", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_taller", "entidades")>
    Public Property entidades1() As entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.siniestros_taller", "entidades").Value
        End Get
        Set(value As entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.siniestros_taller", "entidades").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property entidades1Reference() As EntityReference(Of entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.siniestros_taller", "entidades")
        End Get
        Set(value As EntityReference(Of entidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.siniestros_taller", "entidades", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_culpabilidad", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_culpabilidad", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_culpabilidad", "enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_culpabilidad", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_culpabilidad", "enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_tramitacion", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_tramitacion", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_tramitacion", "enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_tramitacion", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.siniestros_tramitacion", "enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_siniestros", "gestionessiniestros")>
    Public Property gestionessiniestros() As EntityCollection(Of gestionessiniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionessiniestros)("gestionseltefenModel.gestionessiniestros_siniestros", "gestionessiniestros")
        End Get
        Set(value As EntityCollection(Of gestionessiniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionessiniestros)("gestionseltefenModel.gestionessiniestros_siniestros", "gestionessiniestros", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_polizassg", "polizassg")>
    Public Property polizassg() As polizassg
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.siniestros_polizassg", "polizassg").Value
        End Get
        Set(value As polizassg)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.siniestros_polizassg", "polizassg").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property polizassgReference() As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.siniestros_polizassg", "polizassg")
        End Get
        Set(value As EntityReference(Of polizassg))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.siniestros_polizassg", "polizassg", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseiac_siniestros", "siniestros_eiac")>
    Public Property siniestros_eiac() As EntityCollection(Of siniestros_eiac)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestroseiac_siniestros", "siniestros_eiac")
        End Get
        Set(value As EntityCollection(Of siniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestroseiac_siniestros", "siniestros_eiac", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_00_Usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_00_Usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_00_Usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_00_Usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_00_Usuarios", "usuarios", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_01_usuarios", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_01_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_01_usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_01_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.siniestros_01_usuarios", "usuarios", value)
            End If
        End Set
    End Property

End Class
