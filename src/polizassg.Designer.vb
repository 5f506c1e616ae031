Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for one general-insurance policy (one row per policy number and supplement). The people
''' on it are linked through entidadespolizas.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="polizassg")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class polizassg
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpolizassg(idPoliza As Integer, numeroSuplemento As Integer, fechaVencimiento As Date, idCompania As Integer, idRamo As Integer) As polizassg
        Dim polizassg As polizassg = New polizassg
        polizassg.idPoliza = idPoliza
        polizassg.NumeroSuplemento = numeroSuplemento
        polizassg.FechaVencimiento = fechaVencimiento
        polizassg.idCompania = idCompania
        polizassg.idRamo = idRamo
        Return polizassg
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza() As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            If (_idPoliza <> value) Then
                OnidPolizaChanging(value)
                ReportPropertyChanging("idPoliza")
                _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                ReportPropertyChanged("idPoliza")
                OnidPolizaChanged()
            End If
        End Set
    End Property
    Private _idPoliza As Integer
    Partial Private Sub OnidPolizaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPolizaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroPoliza() As String
        Get
            Return _NumeroPoliza
        End Get
        Set(value As String)
            OnNumeroPolizaChanging(value)
            ReportPropertyChanging("NumeroPoliza")
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
            OnNumeroPolizaChanged()
        End Set
    End Property
    Private _NumeroPoliza As String
    Partial Private Sub OnNumeroPolizaChanging(value As String)
    End Sub
    Partial Private Sub OnNumeroPolizaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroSuplemento() As Integer
        Get
            Return _NumeroSuplemento
        End Get
        Set(value As Integer)
            OnNumeroSuplementoChanging(value)
            ReportPropertyChanging("NumeroSuplemento")
            _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            ReportPropertyChanged("NumeroSuplemento")
            OnNumeroSuplementoChanged()
        End Set
    End Property
    Private _NumeroSuplemento As Integer
    Partial Private Sub OnNumeroSuplementoChanging(value As Integer)
    End Sub
    Partial Private Sub OnNumeroSuplementoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(value As Nullable(Of Date))
            OnFechaAltaChanging(value)
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
            OnFechaAltaChanged()
        End Set
    End Property
    Private _FechaAlta As Nullable(Of Date)
    Partial Private Sub OnFechaAltaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAltaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaReciboCompania() As Nullable(Of Date)
        Get
            Return _FechaReciboCompania
        End Get
        Set(value As Nullable(Of Date))
            OnFechaReciboCompaniaChanging(value)
            ReportPropertyChanging("FechaReciboCompania")
            _FechaReciboCompania = StructuralObject.SetValidValue(value, "FechaReciboCompania")
            ReportPropertyChanged("FechaReciboCompania")
            OnFechaReciboCompaniaChanged()
        End Set
    End Property
    Private _FechaReciboCompania As Nullable(Of Date)
    Partial Private Sub OnFechaReciboCompaniaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaReciboCompaniaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaVencimiento() As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(value As Date)
            OnFechaVencimientoChanging(value)
            ReportPropertyChanging("FechaVencimiento")
            _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
            ReportPropertyChanged("FechaVencimiento")
            OnFechaVencimientoChanged()
        End Set
    End Property
    Private _FechaVencimiento As Date
    Partial Private Sub OnFechaVencimientoChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaVencimientoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            OnFechaBajaChanging(value)
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
            OnFechaBajaChanged()
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    Partial Private Sub OnFechaBajaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaBajaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set(value As Nullable(Of Integer))
            OnidCausaBajaChanging(value)
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
            OnidCausaBajaChanged()
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)
    Partial Private Sub OnidCausaBajaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidCausaBajaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCompania() As Integer
        Get
            Return _idCompania
        End Get
        Set(value As Integer)
            OnidCompaniaChanging(value)
            ReportPropertyChanging("idCompania")
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
            OnidCompaniaChanged()
        End Set
    End Property
    Private _idCompania As Integer
    Partial Private Sub OnidCompaniaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidCompaniaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRamo() As Integer
        Get
            Return _idRamo
        End Get
        Set(value As Integer)
            OnidRamoChanging(value)
            ReportPropertyChanging("idRamo")
            _idRamo = StructuralObject.SetValidValue(value, "idRamo")
            ReportPropertyChanged("idRamo")
            OnidRamoChanged()
        End Set
    End Property
    Private _idRamo As Integer
    Partial Private Sub OnidRamoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRamoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSubagente() As Nullable(Of Integer)
        Get
            Return _idSubagente
        End Get
        Set(value As Nullable(Of Integer))
            OnidSubagenteChanging(value)
            ReportPropertyChanging("idSubagente")
            _idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            ReportPropertyChanged("idSubagente")
            OnidSubagenteChanged()
        End Set
    End Property
    Private _idSubagente As Nullable(Of Integer)
    Partial Private Sub OnidSubagenteChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidSubagenteChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDuracion() As Nullable(Of Integer)
        Get
            Return _idDuracion
        End Get
        Set(value As Nullable(Of Integer))
            OnidDuracionChanging(value)
            ReportPropertyChanging("idDuracion")
            _idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            ReportPropertyChanged("idDuracion")
            OnidDuracionChanged()
        End Set
    End Property
    Private _idDuracion As Nullable(Of Integer)
    Partial Private Sub OnidDuracionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidDuracionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoPago() As Nullable(Of Integer)
        Get
            Return _idTipoPago
        End Get
        Set(value As Nullable(Of Integer))
            OnidTipoPagoChanging(value)
            ReportPropertyChanging("idTipoPago")
            _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            ReportPropertyChanged("idTipoPago")
            OnidTipoPagoChanged()
        End Set
    End Property
    Private _idTipoPago As Nullable(Of Integer)
    Partial Private Sub OnidTipoPagoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidTipoPagoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoCobro() As Nullable(Of Integer)
        Get
            Return _idTipoCobro
        End Get
        Set(value As Nullable(Of Integer))
            OnidTipoCobroChanging(value)
            ReportPropertyChanging("idTipoCobro")
            _idTipoCobro = StructuralObject.SetValidValue(value, "idTipoCobro")
            ReportPropertyChanged("idTipoCobro")
            OnidTipoCobroChanged()
        End Set
    End Property
    Private _idTipoCobro As Nullable(Of Integer)
    Partial Private Sub OnidTipoCobroChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidTipoCobroChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Matricula() As String
        Get
            Return _Matricula
        End Get
        Set(value As String)
            OnMatriculaChanging(value)
            ReportPropertyChanging("Matricula")
            _Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            ReportPropertyChanged("Matricula")
            OnMatriculaChanged()
        End Set
    End Property
    Private _Matricula As String
    Partial Private Sub OnMatriculaChanging(value As String)
    End Sub
    Partial Private Sub OnMatriculaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BienesAsegurados() As String
        Get
            Return _BienesAsegurados
        End Get
        Set(value As String)
            OnBienesAseguradosChanging(value)
            ReportPropertyChanging("BienesAsegurados")
            _BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            ReportPropertyChanged("BienesAsegurados")
            OnBienesAseguradosChanged()
        End Set
    End Property
    Private _BienesAsegurados As String
    Partial Private Sub OnBienesAseguradosChanging(value As String)
    End Sub
    Partial Private Sub OnBienesAseguradosChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            OnidFicheroChanging(value)
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
            OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)
    Partial Private Sub OnidFicheroChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroCompania() As Nullable(Of Integer)
        Get
            Return _idFicheroCompania
        End Get
        Set(value As Nullable(Of Integer))
            OnidFicheroCompaniaChanging(value)
            ReportPropertyChanging("idFicheroCompania")
            _idFicheroCompania = StructuralObject.SetValidValue(value, "idFicheroCompania")
            ReportPropertyChanged("idFicheroCompania")
            OnidFicheroCompaniaChanged()
        End Set
    End Property
    Private _idFicheroCompania As Nullable(Of Integer)
    Partial Private Sub OnidFicheroCompaniaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroCompaniaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEnvioCompania() As Nullable(Of Date)
        Get
            Return _FechaEnvioCompania
        End Get
        Set(value As Nullable(Of Date))
            OnFechaEnvioCompaniaChanging(value)
            ReportPropertyChanging("FechaEnvioCompania")
            _FechaEnvioCompania = StructuralObject.SetValidValue(value, "FechaEnvioCompania")
            ReportPropertyChanged("FechaEnvioCompania")
            OnFechaEnvioCompaniaChanged()
        End Set
    End Property
    Private _FechaEnvioCompania As Nullable(Of Date)
    Partial Private Sub OnFechaEnvioCompaniaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaEnvioCompaniaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEfecto() As Date
        Get
            Return _FechaEfecto
        End Get
        Set(value As Date)
            OnFechaEfectoChanging(value)
            ReportPropertyChanging("FechaEfecto")
            _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
            ReportPropertyChanged("FechaEfecto")
            OnFechaEfectoChanged()
        End Set
    End Property
    Private _FechaEfecto As Date
    Partial Private Sub OnFechaEfectoChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaEfectoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAgente() As Integer
        Get
            Return _idAgente
        End Get
        Set(value As Integer)
            OnidAgenteChanging(value)
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
            OnidAgenteChanged()
        End Set
    End Property
    Private _idAgente As Integer
    Partial Private Sub OnidAgenteChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAgenteChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idModelo() As Nullable(Of Integer)
        Get
            Return _idModelo
        End Get
        Set(value As Nullable(Of Integer))
            OnidModeloChanging(value)
            ReportPropertyChanging("idModelo")
            _idModelo = StructuralObject.SetValidValue(value, "idModelo")
            ReportPropertyChanged("idModelo")
            OnidModeloChanged()
        End Set
    End Property
    Private _idModelo As Nullable(Of Integer)
    Partial Private Sub OnidModeloChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidModeloChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Integer))
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    Partial Private Sub OnidUsuarioChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaIncorporacionPropuesta() As Nullable(Of Date)
        Get
            Return _FechaIncorporacionPropuesta
        End Get
        Set(value As Nullable(Of Date))
            OnFechaIncorporacionPropuestaChanging(value)
            ReportPropertyChanging("FechaIncorporacionPropuesta")
            _FechaIncorporacionPropuesta = StructuralObject.SetValidValue(value, "FechaIncorporacionPropuesta")
            ReportPropertyChanged("FechaIncorporacionPropuesta")
            OnFechaIncorporacionPropuestaChanged()
        End Set
    End Property
    Private _FechaIncorporacionPropuesta As Nullable(Of Date)
    Partial Private Sub OnFechaIncorporacionPropuestaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaIncorporacionPropuestaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RechazoSuplemento() As Boolean
        Get
            Return _RechazoSuplemento
        End Get
        Set(value As Boolean)
            OnRechazoSuplementoChanging(value)
            ReportPropertyChanging("RechazoSuplemento")
            _RechazoSuplemento = StructuralObject.SetValidValue(value, "RechazoSuplemento")
            ReportPropertyChanged("RechazoSuplemento")
            OnRechazoSuplementoChanged()
        End Set
    End Property
    Private _RechazoSuplemento As Boolean
    Partial Private Sub OnRechazoSuplementoChanging(value As Boolean)
    End Sub
    Partial Private Sub OnRechazoSuplementoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMultitarificador() As Nullable(Of Integer)
        Get
            Return _idMultitarificador
        End Get
        Set(value As Nullable(Of Integer))
            OnidMultitarificadorChanging(value)
            ReportPropertyChanging("idMultitarificador")
            _idMultitarificador = StructuralObject.SetValidValue(value, "idMultitarificador")
            ReportPropertyChanged("idMultitarificador")
            OnidMultitarificadorChanged()
        End Set
    End Property
    Private _idMultitarificador As Nullable(Of Integer)
    Partial Private Sub OnidMultitarificadorChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidMultitarificadorChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Coberturas() As String
        Get
            Return _Coberturas
        End Get
        Set(value As String)
            OnCoberturasChanging(value)
            ReportPropertyChanging("Coberturas")
            _Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
            ReportPropertyChanged("Coberturas")
            OnCoberturasChanged()
        End Set
    End Property
    Private _Coberturas As String
    Partial Private Sub OnCoberturasChanging(value As String)
    End Sub
    Partial Private Sub OnCoberturasChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Garantias() As String
        Get
            Return _Garantias
        End Get
        Set(value As String)
            OnGarantiasChanging(value)
            ReportPropertyChanging("Garantias")
            _Garantias = StructuralObject.SetValidValue(value, True, "Garantias")
            ReportPropertyChanged("Garantias")
            OnGarantiasChanged()
        End Set
    End Property
    Private _Garantias As String
    Partial Private Sub OnGarantiasChanging(value As String)
    End Sub
    Partial Private Sub OnGarantiasChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato() As Nullable(Of Date)
        Get
            Return _FechaMandato
        End Get
        Set(value As Nullable(Of Date))
            OnFechaMandatoChanging(value)
            ReportPropertyChanging("FechaMandato")
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
            OnFechaMandatoChanged()
        End Set
    End Property
    Private _FechaMandato As Nullable(Of Date)
    Partial Private Sub OnFechaMandatoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaMandatoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroDirectorio() As Nullable(Of Integer)
        Get
            Return _NumeroDirectorio
        End Get
        Set(value As Nullable(Of Integer))
            OnNumeroDirectorioChanging(value)
            ReportPropertyChanging("NumeroDirectorio")
            _NumeroDirectorio = StructuralObject.SetValidValue(value, "NumeroDirectorio")
            ReportPropertyChanged("NumeroDirectorio")
            OnNumeroDirectorioChanged()
        End Set
    End Property
    Private _NumeroDirectorio As Nullable(Of Integer)
    Partial Private Sub OnNumeroDirectorioChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnNumeroDirectorioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            OnIBANChanging(value)
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
            OnIBANChanged()
        End Set
    End Property
    Private _IBAN As String
    Partial Private Sub OnIBANChanging(value As String)
    End Sub
    Partial Private Sub OnIBANChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionSuplemento() As String
        Get
            Return _DescripcionSuplemento
        End Get
        Set(value As String)
            OnDescripcionSuplementoChanging(value)
            ReportPropertyChanging("DescripcionSuplemento")
            _DescripcionSuplemento = StructuralObject.SetValidValue(value, True, "DescripcionSuplemento")
            ReportPropertyChanged("DescripcionSuplemento")
            OnDescripcionSuplementoChanged()
        End Set
    End Property
    Private _DescripcionSuplemento As String
    Partial Private Sub OnDescripcionSuplementoChanging(value As String)
    End Sub
    Partial Private Sub OnDescripcionSuplementoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSituacion() As Nullable(Of Integer)
        Get
            Return _idSituacion
        End Get
        Set(value As Nullable(Of Integer))
            OnidSituacionChanging(value)
            ReportPropertyChanging("idSituacion")
            _idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            ReportPropertyChanged("idSituacion")
            OnidSituacionChanged()
        End Set
    End Property
    Private _idSituacion As Nullable(Of Integer)
    Partial Private Sub OnidSituacionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidSituacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroPresupuesto() As Nullable(Of Integer)
        Get
            Return _idFicheroPresupuesto
        End Get
        Set(value As Nullable(Of Integer))
            OnidFicheroPresupuestoChanging(value)
            ReportPropertyChanging("idFicheroPresupuesto")
            _idFicheroPresupuesto = StructuralObject.SetValidValue(value, "idFicheroPresupuesto")
            ReportPropertyChanged("idFicheroPresupuesto")
            OnidFicheroPresupuestoChanged()
        End Set
    End Property
    Private _idFicheroPresupuesto As Nullable(Of Integer)
    Partial Private Sub OnidFicheroPresupuestoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroPresupuestoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAceptacionPresupuesto() As Nullable(Of Date)
        Get
            Return _FechaAceptacionPresupuesto
        End Get
        Set(value As Nullable(Of Date))
            OnFechaAceptacionPresupuestoChanging(value)
            ReportPropertyChanging("FechaAceptacionPresupuesto")
            _FechaAceptacionPresupuesto = StructuralObject.SetValidValue(value, "FechaAceptacionPresupuesto")
            ReportPropertyChanged("FechaAceptacionPresupuesto")
            OnFechaAceptacionPresupuestoChanged()
        End Set
    End Property
    Private _FechaAceptacionPresupuesto As Nullable(Of Date)
    Partial Private Sub OnFechaAceptacionPresupuestoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAceptacionPresupuestoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idOrigenPresupuesto() As Nullable(Of Integer)
        Get
            Return _idOrigenPresupuesto
        End Get
        Set(value As Nullable(Of Integer))
            OnidOrigenPresupuestoChanging(value)
            ReportPropertyChanging("idOrigenPresupuesto")
            _idOrigenPresupuesto = StructuralObject.SetValidValue(value, "idOrigenPresupuesto")
            ReportPropertyChanged("idOrigenPresupuesto")
            OnidOrigenPresupuestoChanged()
        End Set
    End Property
    Private _idOrigenPresupuesto As Nullable(Of Integer)
    Partial Private Sub OnidOrigenPresupuestoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidOrigenPresupuestoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaSeltefen() As String
        Get
            Return _ReferenciaSeltefen
        End Get
        Set(value As String)
            OnReferenciaSeltefenChanging(value)
            ReportPropertyChanging("ReferenciaSeltefen")
            _ReferenciaSeltefen = StructuralObject.SetValidValue(value, True, "ReferenciaSeltefen")
            ReportPropertyChanged("ReferenciaSeltefen")
            OnReferenciaSeltefenChanged()
        End Set
    End Property
    Private _ReferenciaSeltefen As String
    Partial Private Sub OnReferenciaSeltefenChanging(value As String)
    End Sub
    Partial Private Sub OnReferenciaSeltefenChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaDocumentosSuplementoRevisado() As Nullable(Of Date)
        Get
            Return _FechaDocumentosSuplementoRevisado
        End Get
        Set(value As Nullable(Of Date))
            OnFechaDocumentosSuplementoRevisadoChanging(value)
            ReportPropertyChanging("FechaDocumentosSuplementoRevisado")
            _FechaDocumentosSuplementoRevisado = StructuralObject.SetValidValue(value, "FechaDocumentosSuplementoRevisado")
            ReportPropertyChanged("FechaDocumentosSuplementoRevisado")
            OnFechaDocumentosSuplementoRevisadoChanged()
        End Set
    End Property
    Private _FechaDocumentosSuplementoRevisado As Nullable(Of Date)
    Partial Private Sub OnFechaDocumentosSuplementoRevisadoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaDocumentosSuplementoRevisadoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentosPendientesSubir() As Nullable(Of Integer)
        Get
            Return _DocumentosPendientesSubir
        End Get
        Set(value As Nullable(Of Integer))
            OnDocumentosPendientesSubirChanging(value)
            ReportPropertyChanging("DocumentosPendientesSubir")
            _DocumentosPendientesSubir = StructuralObject.SetValidValue(value, "DocumentosPendientesSubir")
            ReportPropertyChanged("DocumentosPendientesSubir")
            OnDocumentosPendientesSubirChanged()
        End Set
    End Property
    Private _DocumentosPendientesSubir As Nullable(Of Integer)
    Partial Private Sub OnDocumentosPendientesSubirChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnDocumentosPendientesSubirChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentosPendientesComprobar() As Nullable(Of Integer)
        Get
            Return _DocumentosPendientesComprobar
        End Get
        Set(value As Nullable(Of Integer))
            OnDocumentosPendientesComprobarChanging(value)
            ReportPropertyChanging("DocumentosPendientesComprobar")
            _DocumentosPendientesComprobar = StructuralObject.SetValidValue(value, "DocumentosPendientesComprobar")
            ReportPropertyChanged("DocumentosPendientesComprobar")
            OnDocumentosPendientesComprobarChanged()
        End Set
    End Property
    Private _DocumentosPendientesComprobar As Nullable(Of Integer)
    Partial Private Sub OnDocumentosPendientesComprobarChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnDocumentosPendientesComprobarChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_compañias", "companias")>
    Public Property companias() As companias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.polizassg_compañias", "companias").Value
        End Get
        Set(value As companias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.polizassg_compañias", "companias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.polizassg_compañias", "companias")
        End Get
        Set(value As EntityReference(Of companias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.polizassg_compañias", "companias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_ramos", "ramos")>
    Public Property ramos() As ramos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.polizassg_ramos", "ramos").Value
        End Get
        Set(value As ramos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.polizassg_ramos", "ramos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ramosReference() As EntityReference(Of ramos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.polizassg_ramos", "ramos")
        End Get
        Set(value As EntityReference(Of ramos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ramos)("gestionseltefenModel.polizassg_ramos", "ramos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_tipopago", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipopago", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipopago", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipopago", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipopago", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_tipocobro", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipocobro", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipocobro", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipocobro", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.polizassg_tipocobro", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_polizassg", "documentospolizassg")>
    Public Property documentospolizassg() As EntityCollection(Of documentospolizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_polizassg", "documentospolizassg")
        End Get
        Set(value As EntityCollection(Of documentospolizassg))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_polizassg", "documentospolizassg", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadespolizas_polizassg", "entidadespolizas")>
    Public Property entidadespolizas() As EntityCollection(Of entidadespolizas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidadespolizas)("gestionseltefenModel.entidadespolizas_polizassg", "entidadespolizas")
        End Get
        Set(value As EntityCollection(Of entidadespolizas))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidadespolizas)("gestionseltefenModel.entidadespolizas_polizassg", "entidadespolizas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "recibos_polizas", "recibos")>
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("gestionseltefenModel.recibos_polizas", "recibos")
        End Get
        Set(value As EntityCollection(Of recibos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("gestionseltefenModel.recibos_polizas", "recibos", value)
            End If
        End Set
    End Property

#End Region

#Region "Propiedades calculadas"

    ''' <summary>Policy number, with the supplement in brackets when it is not 0: "123" or "123 (2)".</summary>
    Public ReadOnly Property NumeroPolizaSuplementoLargo As String
        Get
            If NumeroSuplemento = 0 Then Return NumeroPoliza
            Return NumeroPoliza & " (" & NumeroSuplemento.ToString & ")"
        End Get
    End Property

    ''' <summary>The first link marked as policyholder, or Nothing.</summary>
    Public ReadOnly Property EntidadPolizaTomador As entidadespolizas
        Get
            Return Me.entidadespolizas.FirstOrDefault(Function(x) x.EsTomador)
        End Get
    End Property

    Public ReadOnly Property Tomador As entidades
        Get
            Return EntidadPolizaTomador?.entidades
        End Get
    End Property

    ''' <summary>Phone and e-mail of the policyholder link; "" when there is none.</summary>
    Public ReadOnly Property Telefono1Tomador As String
        Get
            Return If(EntidadPolizaTomador?.Telefono1, "")
        End Get
    End Property

    Public ReadOnly Property Telefono2Tomador As String
        Get
            Return If(EntidadPolizaTomador?.Telefono2, "")
        End Get
    End Property

    Public ReadOnly Property EmailTomador As String
        Get
            Return If(EntidadPolizaTomador?.Email, "")
        End Get
    End Property

    ''' <summary>Descriptions of the payment and collection types; "" when not set.</summary>
    Public ReadOnly Property TipoPago As String
        Get
            Return If(enumeraciones?.Descripcion, "")
        End Get
    End Property

    Public ReadOnly Property TipoCobro As String
        Get
            Return If(enumeraciones1?.Descripcion, "")
        End Get
    End Property

#End Region

#Region "Datos temporales del tomador"

    ''' <summary>
    ''' Working copy of the policyholder's data while a policy is edited, filled by
    ''' RellenaDatosTmpTomador. Not stored.
    ''' </summary>
    Public Property CifTomadorTmp As String
    Public Property RazonSocialTomadorTmp As String
    Public Property CodigoPostalTomadorTmp As String
    Public Property DomicilioTomadorTmp As String
    Public Property CodigoPoblacionTomadorTmp As String
    Public Property PoblacionTomadorTmp As String
    Public Property ProvinciaTomadorTmp As String
    Public Property TelefonoTomador1Tmp As String
    Public Property TelefonoTomador2Tmp As String
    Public Property EmailTomadorTmp As String
    Public Property TomadorEsConductorHabitualTmp As Boolean
    Public Property TomadorEsPagadorTmp As Boolean
    Public Property TomadorEsConductorOcasionalTmp As Boolean
    Public Property TomadorEsPropietarioTmp As Boolean
    Public Property idSexoTomadorTmp As Integer?
    Public Property FechaNacimientoTomadorTmp As Date?
    Public Property FechaCarnetTomadorTmp As Date?

#End Region

End Class
