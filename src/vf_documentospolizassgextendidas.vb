' Defines an Entity Framework entity mapped to the model type vf_documentospolizassgextendidas. It
' joins policy columns such as NumeroPoliza, NumeroSuplemento, Tomador and Compania with document
' columns such as idDocumento, Tipo, idFichero and FechaComprobacion. Each mapped property keeps a
' private backing field and wraps every write in ReportPropertyChanging and ReportPropertyChanged,
' so the ObjectContext change tracker and PropertyChanged listeners see it. Five non-nullable
' properties form the entity key and report only when their value actually changes. A few unmapped
' members add temporary file state, a checked flag derived from FechaComprobacion that also stamps
' the checking user, and a readable label built from Tipo.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports ProcesosEIAC_V5.documentos


''' <summary>
''' Serializable allows binary serialization of the fields. EdmEntityTypeAttribute ties the class to
''' the named model entity, so the namespace and name must match the model for the context to
''' materialize rows into it. IsReference:=true makes the DataContract serializer keep object
''' identity: a shared or cyclic reference is written once and then pointed back to.
''' </summary>
<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_documentospolizassgextendidas"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Public Class vf_documentospolizassgextendidas
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    ''' <summary>
    ''' Plain auto-property with no Edm or DataMember attribute. Entity Framework neither loads nor
    ''' saves it, and DataContract serialization leaves it out, so it holds in-memory state on this
    ''' instance only, paired by name with Fichero_TMP.
    ''' </summary>
    Public Property FicheroModificado_TMP As Boolean

    ''' <summary>
    ''' Unmapped byte array that starts as Nothing; nothing in this class copies it into any mapped
    ''' column, including idFichero or NombreFichero.
    ''' </summary>
    Public Property Fichero_TMP As Byte()

    ''' <summary>
    ''' Derived and unmapped: it has no field of its own and its value lives entirely in
    ''' FechaComprobacion, so assigning FechaComprobacion directly also changes what this property
    ''' reports.
    ''' </summary>
    Public Property DocumentoComprobado As Boolean
        Get
            ' True exactly when a check date is stored; for a row loaded with a null
            ' FechaComprobacion this returns False.
            Return FechaComprobacion.HasValue
        End Get
        Set(value As Boolean)
            ' Setting True always restamps, even on a document that is already checked: a second
            ' assignment of True replaces the earlier date and user with the current ones.
            If value = True Then
                ' Now is local machine time, not UTC, taken at the moment of the assignment.
                FechaComprobacion = Now
                ' The id and the display name of the checking user both come from Utilidades. They
                ' therefore reflect whoever is current there when the setter runs, not whoever
                ' loaded the entity.
                idUsuarioComprueba = Utilidades.dsc.idUsuario
                UsuarioComprueba = Utilidades.NombreUsuario
            Else
                ' Assigning Nothing to the Nullable(Of Date) leaves it without a value, which is
                ' what makes the getter return False afterwards.
                FechaComprobacion = Nothing
                idUsuarioComprueba = Nothing
                ' The name is cleared to an empty string rather than Nothing, so after unchecking,
                ' UsuarioComprueba holds "" while the id and the date are null.
                UsuarioComprueba = ""
            End If

            ' These calls raise PropertyChanged for the three fields just written, in addition to
            ' what their own setters already report. Only these three names are raised;
            ' DocumentoComprobado itself is not among them.
            OnPropertyChanged("idUsuarioComprueba")
            OnPropertyChanged("FechaComprobacion")
            OnPropertyChanged("UsuarioComprueba")
        End Set
    End Property
    
    ''' <summary>
    ''' The property has no As clause, which Option Strict Off allows, so it is typed Object and
    ''' callers receive the string boxed.
    ''' </summary>
    Public ReadOnly Property DescripcionTipo()
        Get
            ' Casts the integer Tipo to TipoDocumentoEnum, takes the member name and turns
            ' underscores into spaces; a member named Foo_Bar would show as "Foo Bar". When Tipo
            ' matches no defined member, ToString yields the number's digits instead of a name.
            Return CType(Me.Tipo, documentospolizassg.TipoDocumentoEnum).ToString().Replace("_", " ")
        End Get
    End Property
    
    '''<summary>
    '''Crear un nuevo objeto vf_documentospolizassgextendidas.
    '''</summary>
    '''<param name="numeroSuplemento">Valor inicial de la propiedad NumeroSuplemento.</param>
    '''<param name="idDocumento">Valor inicial de la propiedad idDocumento.</param>
    '''<param name="tipo">Valor inicial de la propiedad Tipo.</param>
    '''<param name="idPoliza">Valor inicial de la propiedad idPoliza.</param>
    '''<param name="obligatorio">Valor inicial de la propiedad Obligatorio.</param>
    Public Shared Function Createvf_documentospolizassgextendidas(ByVal numeroSuplemento As Int32, ByVal idDocumento As Int32, ByVal tipo As Int32, ByVal idPoliza As Int32, ByVal obligatorio As Boolean) As vf_documentospolizassgextendidas
        ' Builds a new, detached entity and fills only the five key properties, which are also the
        ' only ones declared non-nullable. Every other string stays Nothing and every nullable
        ' property stays without a value until assigned.
        Dim vf_documentospolizassgextendidas As New vf_documentospolizassgextendidas()
        ' Values go through the property setters. A key argument equal to the field default (0 or
        ' False) is skipped by the setter's changed-value check and raises no notification, but
        ' the stored value is the same either way.
        vf_documentospolizassgextendidas.NumeroSuplemento = numeroSuplemento
        vf_documentospolizassgextendidas.idDocumento = idDocumento
        vf_documentospolizassgextendidas.Tipo = tipo
        vf_documentospolizassgextendidas.idPoliza = idPoliza
        vf_documentospolizassgextendidas.Obligatorio = obligatorio
        Return vf_documentospolizassgextendidas
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set
            ' NumeroPoliza shows the pattern of every non-key string property: report Changing,
            ' store, report Changed. This happens even when the new value equals the old one, so
            ' assigning the same text still notifies the change tracker.
            Me.ReportPropertyChanging("NumeroPoliza")
            ' The True argument tells SetValidValue that null is allowed, matching
            ' IsNullable:=true. With False, a Nothing value would be rejected with an exception
            ' instead of stored.
            Me._NumeroPoliza = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NumeroSuplemento() As Integer
        Get
            Return Me._NumeroSuplemento
        End Get
        Set
            ' Key properties compare first and report only on a real change, so assigning the same
            ' value is a no-op. Entity Framework refuses changes to the key of a tracked entity
            ' that is not in the Added state.
            If (Me._NumeroSuplemento <> value) Then
                Me.ReportPropertyChanging("NumeroSuplemento")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged; there is
                ' no null to reject.
                Me._NumeroSuplemento = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "NumeroSuplemento")
                Me.ReportPropertyChanged("NumeroSuplemento")
            End If
        End Set
    End Property
    Private _NumeroSuplemento As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaAlta() As System.Nullable(Of Date)
        Get
            Return Me._FechaAlta
        End Get
        Set
            ' Nullable date properties follow the same unconditional pattern of Changing, store,
            ' Changed. Nothing is kept as no value and goes to the column as null on save.
            Me.ReportPropertyChanging("FechaAlta")
            Me._FechaAlta = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaBaja() As System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCausaBaja() As System.Nullable(Of Integer)
        Get
            Return Me._idCausaBaja
        End Get
        Set
            Me.ReportPropertyChanging("idCausaBaja")
            ' For a Nullable(Of Integer), SetValidValue passes both Nothing and numbers through
            ' unchanged.
            Me._idCausaBaja = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCausaBaja")
            Me.ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Tomador() As String
        Get
            Return Me._Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Tomador")
            Me._Tomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CIFTomador() As String
        Get
            Return Me._CIFTomador
        End Get
        Set
            Me.ReportPropertyChanging("CIFTomador")
            ' SetValidValue checks only nullability, so this class applies no length or format
            ' validation to the text; whatever is assigned is stored.
            Me._CIFTomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Matricula() As String
        Get
            Return Me._Matricula
        End Get
        Set
            Me.ReportPropertyChanging("Matricula")
            Me._Matricula = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Matricula")
            Me.ReportPropertyChanged("Matricula")
        End Set
    End Property
    Private _Matricula As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Compania() As String
        Get
            Return Me._Compania
        End Get
        Set
            Me.ReportPropertyChanging("Compania")
            Me._Compania = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoCia() As String
        Get
            Return Me._CodigoCia
        End Get
        Set
            Me.ReportPropertyChanging("CodigoCia")
            Me._CodigoCia = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoCia")
            Me.ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Agente() As String
        Get
            Return Me._Agente
        End Get
        Set
            Me.ReportPropertyChanging("Agente")
            Me._Agente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoAgente() As String
        Get
            Return Me._CodigoAgente
        End Get
        Set
            Me.ReportPropertyChanging("CodigoAgente")
            Me._CodigoAgente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoAgente")
            Me.ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaDocumentosSuplementoRevisado() As System.Nullable(Of Date)
        Get
            Return Me._FechaDocumentosSuplementoRevisado
        End Get
        Set
            Me.ReportPropertyChanging("FechaDocumentosSuplementoRevisado")
            Me._FechaDocumentosSuplementoRevisado = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaDocumentosSuplementoRevisado")
            Me.ReportPropertyChanged("FechaDocumentosSuplementoRevisado")
        End Set
    End Property
    Private _FechaDocumentosSuplementoRevisado As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaAceptacionPresupuesto() As System.Nullable(Of Date)
        Get
            Return Me._FechaAceptacionPresupuesto
        End Get
        Set
            Me.ReportPropertyChanging("FechaAceptacionPresupuesto")
            Me._FechaAceptacionPresupuesto = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAceptacionPresupuesto")
            Me.ReportPropertyChanged("FechaAceptacionPresupuesto")
        End Set
    End Property
    Private _FechaAceptacionPresupuesto As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set
            Me.ReportPropertyChanging("IBAN")
            ' Stored exactly as given, like the other strings; any limits come from the database
            ' column when the context saves, not from this setter.
            Me._IBAN = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            ' Key member: it is compared before reporting, like NumeroSuplemento, Tipo, idPoliza
            ' and Obligatorio.
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set
            ' Tipo is both a key member and the source of DescripcionTipo, so changing it changes
            ' that label; no PropertyChanged is raised under the name DescripcionTipo.
            If (Me._Tipo <> value) Then
                Me.ReportPropertyChanging("Tipo")
                Me._Tipo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Tipo")
                Me.ReportPropertyChanged("Tipo")
            End If
        End Set
    End Property
    Private _Tipo As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idPoliza() As Integer
        Get
            Return Me._idPoliza
        End Get
        Set
            ' Together with the other four key members, this must distinguish rows. Rows with
            ' identical key values resolve to one tracked object in the context.
            If (Me._idPoliza <> value) Then
                Me.ReportPropertyChanging("idPoliza")
                Me._idPoliza = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPoliza")
                Me.ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property
    Private _idPoliza As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idDocumentoASolicitar() As System.Nullable(Of Integer)
        Get
            Return Me._idDocumentoASolicitar
        End Get
        Set
            Me.ReportPropertyChanging("idDocumentoASolicitar")
            Me._idDocumentoASolicitar = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumentoASolicitar")
            Me.ReportPropertyChanged("idDocumentoASolicitar")
        End Set
    End Property
    Private _idDocumentoASolicitar As System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idFichero() As System.Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaComprobacion() As System.Nullable(Of Date)
        Get
            Return Me._FechaComprobacion
        End Get
        Set
            ' Writing this directly bypasses DocumentoComprobado's setter. The date can then be
            ' set or cleared without touching idUsuarioComprueba or UsuarioComprueba, while
            ' DocumentoComprobado's getter still follows it.
            Me.ReportPropertyChanging("FechaComprobacion")
            Me._FechaComprobacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaComprobacion")
            Me.ReportPropertyChanged("FechaComprobacion")
        End Set
    End Property
    Private _FechaComprobacion As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idUsuarioComprueba() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioComprueba
        End Get
        Set
            ' Besides direct assignment, DocumentoComprobado writes this with the id from
            ' Utilidades when checking, or Nothing when unchecking.
            Me.ReportPropertyChanging("idUsuarioComprueba")
            Me._idUsuarioComprueba = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuarioComprueba")
            Me.ReportPropertyChanged("idUsuarioComprueba")
        End Set
    End Property
    Private _idUsuarioComprueba As System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCorreoSeltefen() As System.Nullable(Of Integer)
        Get
            Return Me._idCorreoSeltefen
        End Get
        Set
            Me.ReportPropertyChanging("idCorreoSeltefen")
            Me._idCorreoSeltefen = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreoSeltefen")
            Me.ReportPropertyChanged("idCorreoSeltefen")
        End Set
    End Property
    Private _idCorreoSeltefen As System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Obligatorio() As Boolean
        Get
            Return Me._Obligatorio
        End Get
        Set
            ' Even this Boolean is part of the identity. The same idDocumento, Tipo, idPoliza and
            ' NumeroSuplemento with Obligatorio True and with False are two distinct entities.
            If (Me._Obligatorio <> value) Then
                Me.ReportPropertyChanging("Obligatorio")
                Me._Obligatorio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Obligatorio")
                Me.ReportPropertyChanged("Obligatorio")
            End If
        End Set
    End Property
    Private _Obligatorio As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Fecha() As System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idUsuarioAdjuntaFichero() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioAdjuntaFichero
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioAdjuntaFichero")
            Me._idUsuarioAdjuntaFichero = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuarioAdjuntaFichero")
            Me.ReportPropertyChanged("idUsuarioAdjuntaFichero")
        End Set
    End Property
    Private _idUsuarioAdjuntaFichero As System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            ' This class does not keep NombreFichero, idFichero and Fichero_TMP in step; each is
            ' assigned independently.
            Me._NombreFichero = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UsuarioComprueba() As String
        Get
            Return Me._UsuarioComprueba
        End Get
        Set
            ' Also written by DocumentoComprobado: the current user name from Utilidades when
            ' checking, or an empty string when unchecking.
            Me.ReportPropertyChanging("UsuarioComprueba")
            Me._UsuarioComprueba = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "UsuarioComprueba")
            Me.ReportPropertyChanged("UsuarioComprueba")
        End Set
    End Property
    Private _UsuarioComprueba As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UsuarioAdjunta() As String
        Get
            Return Me._UsuarioAdjunta
        End Get
        Set
            Me.ReportPropertyChanging("UsuarioAdjunta")
            Me._UsuarioAdjunta = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "UsuarioAdjunta")
            Me.ReportPropertyChanged("UsuarioAdjunta")
        End Set
    End Property
    Private _UsuarioAdjunta As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaEnvioCorreo() As System.Nullable(Of Date)
        Get
            Return Me._FechaEnvioCorreo
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvioCorreo")
            ' Unconditional report like the other dates: assigning the same date again still
            ' raises both change notifications.
            Me._FechaEnvioCorreo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaEnvioCorreo")
            Me.ReportPropertyChanged("FechaEnvioCorreo")
        End Set
    End Property
    Private _FechaEnvioCorreo As System.Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DestinatarioCorreo() As String
        Get
            Return Me._DestinatarioCorreo
        End Get
        Set
            Me.ReportPropertyChanging("DestinatarioCorreo")
            Me._DestinatarioCorreo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DestinatarioCorreo")
            Me.ReportPropertyChanged("DestinatarioCorreo")
        End Set
    End Property
    Private _DestinatarioCorreo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TipoDocumento() As String
        Get
            Return Me._TipoDocumento
        End Get
        Set
            Me.ReportPropertyChanging("TipoDocumento")
            ' A string column separate from the integer Tipo; DescripcionTipo is built from Tipo,
            ' not from this value.
            Me._TipoDocumento = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDocumento")
            Me.ReportPropertyChanged("TipoDocumento")
        End Set
    End Property
    Private _TipoDocumento As String

End Class
