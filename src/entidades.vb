' Maps a person or company record to an Entity Framework ObjectContext entity, and adds
' hand-written logic on top of the mapped members. Scalar setters go through EntityObject's
' ReportPropertyChanging and ReportPropertyChanged so the context tracks edits, and navigation
' properties are resolved through the RelationshipManager by association and role name. The added
' members check the newest receipt of a branch for one cancellation cause, choose a principal
' address, and expose "Tmp" editing properties that cache address fields and write them back to
' that address. Each Tmp property keeps a flag and value pair that starts empty and is filled on
' first read or on any write. A shared hook normalises CIF values and writes audit logs for
' modified rows of the context it is given.
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' DataContract with IsReference True makes the serializer keep object identity, so cyclic
''' navigation graphs such as entity to address and back serialize as references instead of
''' recursing.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="entidades")>
<DataContractAttribute(IsReference:=True)>
Public Class entidades
    Inherits EntityObject


    ''' <summary>
    ''' Returns True only when the entity has a non-zero key and, among every receipt of its
    ''' policies in the branch with code CodigoRamo, the one with the latest FechaEfecto has
    ''' idCausaBaja equal to the enumeration coded CABA.FP. Example: receipt A has that cause and an
    ''' earlier FechaEfecto, receipt B is later with no cause; B is chosen and the result is False.
    ''' </summary>
    Function UltimoReciboDevueltoFaltaPago(ByVal CodigoRamo As String) As Boolean

        ' A key of 0 skips every query and falls through to the final False.
        If Me.idEntidad <> 0 Then
            ' The entity must belong to a gestionseltefenEntities context. DirectCast throws for
            ' any other type.
            Dim miContexto As gestionseltefenEntities = DirectCast(Me.ObtieneContexto(), gestionseltefenEntities)

            ' First throws InvalidOperationException when no branch has this code; if several
            ' share it, the first returned row is used.
            Dim idRamo As Integer = miContexto.ramos.First(Function(x) x.Codigo = CodigoRamo).idRamo

            ' Same rule for the cause enumeration: a missing CABA.FP row raises an exception
            ' instead of returning False.
            Dim idCausaBaja As Integer = miContexto.enumeraciones.First(Function(x) x.Codigo = "CABA.FP").idEnumeracion

            ' Walks entity to policy links, keeps policies of the branch and flattens their
            ' receipts; ToList runs the query, so the ordering below is done in memory on the
            ' loaded list.
            Dim miPoliza = (From x In miContexto.entidadespolizas _
                            Where x.idEntidad = Me.idEntidad _
                            Select x.polizassg).Where(Function(x) x.idRamo = idRamo).SelectMany(Function(x) x.recibos).ToList

            'Filtro BD
            Dim recibo = miPoliza.OrderByDescending(Function(x) x.FechaEfecto).FirstOrDefault

            ' No policy in the branch, or policies without receipts, gives False.
            If recibo Is Nothing Then
                Return False
            End If

            ' The HasValue test comes first so a receipt with no cause yields False before the
            ' nullable comparison is reached.
            Return recibo.idCausaBaja.HasValue AndAlso recibo.idCausaBaja = idCausaBaja

        End If

        ' Reached only for an entity whose key is 0.
        Return False


    End Function

    ''' <summary>
    ''' Reads Descripcion from the enumeraciones reference of the sex association, so when idSexo
    ''' has a value that reference must be loaded or loadable.
    ''' </summary>
    Public ReadOnly Property Sexo As String

        Get

            If Me.idSexo.HasValue Then

                Return Me.enumeraciones.Descripcion

            End If

            ' Placeholder text returned when idSexo is empty.
            Return "* Desconocido *"

        End Get

    End Property

    ''' <summary>
    ''' Resolves the principal address anew on every read, in this order: the direcciones1 reference
    ''' or a match on idDireccionPrincipal, then the first address whose type code is TIPDIR.CORREO,
    ''' then the first address, then Nothing. The Tmp properties below call it several times per
    ''' read or write.
    ''' </summary>
    Public ReadOnly Property DireccionPrincipal As direcciones

        Get
            ' A stored id of 0 or less is treated the same as no principal address.
            If Me.idDireccionPrincipal.HasValue AndAlso Me.idDireccionPrincipal.Value > 0 Then
                ' direcciones1 is Nothing when that reference is not loaded, so the id is looked
                ' up in the direcciones collection.
                If Me.direcciones1 Is Nothing Then
                    ' First throws when the collection holds no address with that id, for example
                    ' when direcciones is not loaded.
                    Dim miDireccion = Me.direcciones.First(Function(x) x.idDireccion = idDireccionPrincipal)
                    Return miDireccion
                Else
                    ' Loaded reference returned as is, without checking that it also belongs to
                    ' direcciones.
                    Return Me.direcciones1
                End If

            Else
                If Me.direcciones.Any Then

                    ' idTipo is tested before reading d.enumeraciones; Any and First use the same
                    ' predicate, so First returns the element Any found.
                    If Me.direcciones.Any(Function(d) d.idTipo.HasValue AndAlso d.enumeraciones.Codigo = "TIPDIR.CORREO") Then
                        Return Me.direcciones.First(Function(d) d.idTipo.HasValue AndAlso d.enumeraciones.Codigo = "TIPDIR.CORREO")
                    Else
                        ' Falls back to whichever address the collection yields first.
                        Return Me.direcciones.First
                    End If
                Else
                    ' An entity with no addresses has no principal address.
                    Return Nothing

                End If
            End If
        End Get

    End Property

    ''' <summary>
    ''' True until the postcode has been captured or assigned; while True the getter reads from the
    ''' principal address.
    ''' </summary>
    Private _CodigoPostalTmpEsNulo As Boolean = True
    Private _CodigoPostalTmp As String
    ''' <summary>
    ''' Lazy copy of the principal address postcode: the first read with an address present caches
    ''' it, later reads return the cache even if the address postcode changes elsewhere. The setter
    ''' writes both the cache and the address.
    ''' </summary>
    Public Property CodigoPostalTmp As String

        Get

            If Me._CodigoPostalTmpEsNulo Then

                ' With no principal address the flag stays True, so a later read after an address
                ' is added will capture its postcode.
                If Me.DireccionPrincipal Is Nothing Then Return ""

                Me._CodigoPostalTmp = Me.DireccionPrincipal.CodigoPostal
                Me._CodigoPostalTmpEsNulo = False

                ' Same value just cached, read again from the address.
                Return Me.DireccionPrincipal.CodigoPostal

            End If

            Return Me._CodigoPostalTmp

        End Get
        Set(value As String)

            ' The value is kept even when there is no principal address, so later reads return it
            ' instead of "".
            Me._CodigoPostalTmp = value
            Me._CodigoPostalTmpEsNulo = False

            If Me.DireccionPrincipal IsNot Nothing Then
                Me.DireccionPrincipal.CodigoPostal = value
            End If

            ' Raises PropertyChanged for bound controls; the address setter already reported the
            ' tracked change on the address entity itself.
            Me.OnPropertyChanged("CodigoPostalTmp")

        End Set
    End Property

    ''' <summary>
    ''' True until the street line has been captured or assigned, same pattern as the postcode pair.
    ''' </summary>
    Private _DomicilioTmpEsNulo As Boolean = True
    Private _DomicilioTmp As String
    ''' <summary>
    ''' Lazy, write-through copy of the principal address Direccion, with the same caching rules as
    ''' CodigoPostalTmp.
    ''' </summary>
    Public Property DomicilioTmp As String

        Get

            If Me._DomicilioTmpEsNulo Then

                ' No address: returns "" and leaves the flag set for a later retry.
                If Me.DireccionPrincipal Is Nothing Then Return ""

                Me._DomicilioTmp = Me.DireccionPrincipal.Direccion
                Me._DomicilioTmpEsNulo = False

                Return Me.DireccionPrincipal.Direccion

            End If

            Return Me._DomicilioTmp

        End Get
        Set(value As String)

            ' Stored before touching the address so the cache holds the value even without an
            ' address.
            Me._DomicilioTmp = value
            Me._DomicilioTmpEsNulo = False

            If Me.DireccionPrincipal IsNot Nothing Then
                Me.DireccionPrincipal.Direccion = value
            End If

            ' Notification for bound controls only; the mapped change is reported by the address
            ' entity.
            Me.OnPropertyChanged("DomicilioTmp")

        End Set
    End Property

    ''' <summary>
    ''' True until the municipality code has been resolved or assigned.
    ''' </summary>
    Private _CodigoPoblacionTmpEsNulo As Boolean = True
    Private _CodigoPoblacionTmp As String
    ''' <summary>
    ''' First read resolves the municipality code of the principal address. When the address's
    ''' municipios reference is loaded, its CodigoMunicipio is cached; otherwise the code is looked
    ''' up by postcode in a separate context and written onto the address. Example: postcode found
    ''' with municipality M gives M, sets the address CodigoMunicipio to M and caches it.
    ''' </summary>
    Public Property CodigoPoblacionTmp As String

        Get

            If Me._CodigoPoblacionTmpEsNulo Then

                ' No address: returns "" without caching, so the next read tries again.
                If Me.DireccionPrincipal Is Nothing Then
                    Return ""
                ElseIf Me.DireccionPrincipal.municipios Is Nothing Then
                    If Me.DireccionPrincipal Is Nothing OrElse Me.DireccionPrincipal.municipios IsNot Nothing Then
                        Return ""
                    End If
                    ' The postcode lookup is only attempted when the address has a non-empty
                    ' postcode.
                    If Me.DireccionPrincipal.CodigoPostal.NothingAVacio <> "" Then
                        'Buscamos el codigo de la localidad por el C.P. que ya tenemos

                        Using myContext As gestionseltefenEntities = gestionseltefenEntities.NuevoContexto(False, False, True, Nothing, True, Nothing)

                        ' Runs in the short-lived context opened above; only the string
                        ' CodigoMunicipio is copied back, so no row from that context is attached
                        ' to this entity.
                        Dim cp = myContext.codigospostales.FirstOrDefault(Function(x) x.CodigoPostal = Me.DireccionPrincipal.CodigoPostal)

                        If cp Is Nothing Then
                            ' Marker for an unknown postcode; it is neither cached nor written to
                            ' the address, so each read repeats the query.
                            Return "CP.ERRONEO"
                        End If

                        ' Writing the code onto the address makes that address a pending change in
                        ' its own context when it is tracked.
                        Me.DireccionPrincipal.CodigoMunicipio = cp.CodigoMunicipio
                        Me._CodigoPoblacionTmp = cp.CodigoMunicipio

                        Me._CodigoPoblacionTmpEsNulo = False

                        Return Me._CodigoPoblacionTmp
                        End Using
                    Else
                        ' Empty postcode: returns "" without caching.
                        Return ""
                    End If


                End If

                ' Reached only when the municipios reference is loaded, since every path of the
                ' other branch returns.
                Me._CodigoPoblacionTmp = Me.DireccionPrincipal.CodigoMunicipio
                Me._CodigoPoblacionTmpEsNulo = False

                Return Me.DireccionPrincipal.CodigoMunicipio

            End If

            Return Me._CodigoPoblacionTmp

        End Get
        Set(value As String)

            ' Stores the code, writes it to the principal address if any, raises the notification,
            ' then derives province and town from the new code through the municipios helpers. The
            ' code must be stored first, because the helpers receive _CodigoPoblacionTmp.
            Me._CodigoPoblacionTmp = value
            Me._CodigoPoblacionTmpEsNulo = False

            If Me.DireccionPrincipal IsNot Nothing Then
                Me.DireccionPrincipal.CodigoMunicipio = value
            End If

            Me.OnPropertyChanged("CodigoPoblacionTmp")

            'Proponemos Provincia y población
            Me.ProvinciaTmp = municipios.ObtieneProvincia(Me._CodigoPoblacionTmp)
            ' Going through the property setters clears both lazy flags and raises their
            ' notifications, replacing any value typed in by hand.
            Me.PoblacionTmp = municipios.ObtienePoblacion(Me._CodigoPoblacionTmp)

        End Set
    End Property

    ''' <summary>
    ''' Cached town name; its flag stays True until the setter runs.
    ''' </summary>
    Private _PoblacionTmp As String
    Private _PoblacionTmpEsNulo As Boolean = True
    ''' <summary>
    ''' While unset, every read recomputes the town from CodigoPoblacionTmp, which on a first read
    ''' may query the postcode table.
    ''' </summary>
    Public Property PoblacionTmp As String

        Get

            If Me._PoblacionTmpEsNulo Then

                ' The getter never clears the flag, so the lookup repeats on each read until a
                ' value is assigned.
                Me._PoblacionTmp = municipios.ObtienePoblacion(Me.CodigoPoblacionTmp)

            End If

            Return Me._PoblacionTmp

        End Get
        Set(value As String)

            ' Assignment, directly or through the CodigoPoblacionTmp setter, stops the
            ' recomputation.
            Me._PoblacionTmp = value
            Me._PoblacionTmpEsNulo = False

            Me.OnPropertyChanged("PoblacionTmp")

        End Set
    End Property

    ''' <summary>
    ''' Cached province name; same flag rules as the town pair.
    ''' </summary>
    Private _ProvinciaTmp As String
    Private _ProvinciaTmpEsNulo As Boolean = True
    ''' <summary>
    ''' Province counterpart of PoblacionTmp: recomputed from CodigoPoblacionTmp on every read until
    ''' assigned.
    ''' </summary>
    Public Property ProvinciaTmp As String

        Get

            If Me._ProvinciaTmpEsNulo Then

                ' Reading CodigoPoblacionTmp here can resolve and cache the municipality code as a
                ' side effect.
                Me._ProvinciaTmp = municipios.ObtieneProvincia(Me.CodigoPoblacionTmp)

            End If

            Return Me._ProvinciaTmp

        End Get
        Set(value As String)

            Me._ProvinciaTmp = value
            Me._ProvinciaTmpEsNulo = False

            Me.OnPropertyChanged("ProvinciaTmp")

        End Set
    End Property


    ''' <summary>
    ''' Nullable ToString gives "" for no date, so the result is then ten spaces. With a value, the
    ''' culture-formatted date and time are cut to the first ten characters, which holds the date
    ''' only when the culture's date part is exactly ten characters wide.
    ''' </summary>
    ReadOnly Property FechaNacimientoSinHora As String

        Get

            Return FechaNacimiento.ToString.PadLeft(10, " "c).Substring(0, 10)

        End Get

    End Property

    ''' <summary>
    ''' Same padding and cut as FechaNacimientoSinHora, applied to FechaExpedicionCarnet.
    ''' </summary>
    ReadOnly Property FechaExpCarnetSinHora As String

        Get

            Return FechaExpedicionCarnet.ToString.PadLeft(10, " "c).Substring(0, 10)

        End Get

    End Property

    ''' <summary>
    ''' Takes a context with pending changes and works on its Modified entries of the entidades set,
    ''' so it has to run while those entries are still Modified. Phase one uppercases each CIF and
    ''' strips it to letters and digits; phase two reads each row as stored through a second context
    ''' and writes a full-record log plus an address log linked to it. Failures in phase one are
    ''' ignored; failures in phase two are logged and not rethrown.
    ''' </summary>
    Friend Shared Sub GuardandoCambios(ByVal bd As gestionseltefenEntities, Aplicacion As String)

        'Actualizamos el CIF con solamente números y letras
        Dim seModifican2 As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry) = Nothing
        ' The Where is deferred, so each For Each below re-reads the state manager; the set name
        ' is compared in lower case.
        seModifican2 = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "entidades")

        ' Any exception stops the normalisation loop silently and execution continues with the
        ' logging phase.
        Try
            For Each Item As Data.Entity.Core.Objects.ObjectStateEntry In seModifican2
                Dim objEntidad As entidades = Item.Entity
                ' Example: "b-12.345 678" becomes "B12345678". The CIF setter reports a change
                ' even when the result equals the old value.
                objEntidad.CIF = System.Text.RegularExpressions.Regex.Replace(objEntidad.CIF.NothingAVacio, "[^a-zA-Z0-9]", "").ToUpper
            Next
        Catch ex As Exception
        End Try

        'Generamos Log (si es necesario)
        'Lo generamos en una instancia NUEVA de entitiesFramework
        'Parta generar un plan B si algo de lo de abajo diera error
        Try
            ' The second context reads database state, not the pending edits held in bd, so the
            ' logged snapshot is the record before this save.
            Using bdNuevo As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)

            For Each Item As Data.Entity.Core.Objects.ObjectStateEntry In seModifican2
                Dim objEntidad As entidades = Item.Entity
                ' Normalises again, so entries reached here are normalised even when the first
                ' loop stopped early.
                objEntidad.CIF = System.Text.RegularExpressions.Regex.Replace(objEntidad.CIF.NothingAVacio, "[^a-zA-Z0-9]", "").ToUpper

                ' First throws when the row is not in the database, for example a key that was
                ' never saved, and control passes to the Catch.
                Dim objEntidadActual As entidades = bdNuevo.entidades.First(Function(x) x.idEntidad = objEntidad.idEntidad)

                ' Superuser mode comes from the application attached to bd; with none it is False.
                Dim isSuperUsuario As Boolean = If(bd.Aplicacion Is Nothing, False, bd.Aplicacion.ModoSuperUsuario)

                ' The returned log id becomes the parent of the address log written next.
                Dim idLogEntidad As Integer = bdGestionSeltefen.logs.GeneraLog(bdNuevo, "ENTIDADES", objEntidadActual.idEntidad, Nothing, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(objEntidadActual), isSuperUsuario, Aplicacion)

                ' Loads the stored row's addresses through the second context so they can be
                ' serialized as one list.
                Dim objDirecciones As List(Of direcciones) = objEntidadActual.direcciones.ToList

                bdGestionSeltefen.logs.GeneraLog(bdNuevo, "DIRECCIONESENTIDADES", objEntidadActual.idEntidad, idLogEntidad, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(objDirecciones), isSuperUsuario, Aplicacion)

            Next
            End Using

        Catch ex As Exception

            ' Collects the keys of every modified entity for the error text, e.g. "entidades
            ' idEntidad:12; entidades idEntidad:40; ".
            Dim Texto As String = ""

            ' Enumerating again re-runs the deferred query against the state manager.
            If seModifican2 IsNot Nothing Then
                For Each Item As Data.Entity.Core.Objects.ObjectStateEntry In seModifican2
                    Dim objEntidad As entidades = Item.Entity
                    Texto &= "entidades idEntidad:" & objEntidad.idEntidad & "; "
                Next
            End If

            ' Records the error with the key list and the exception; nothing is rethrown, so the
            ' caller sees no failure.
            Utilidades.AñadeLog(tsl5.Enumeraciones.TipoLog.ERROR, "En GuardandoCambios", ex.Message & vbCrLf & Texto, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Lists both sides of this entity's relations, sorted by the other entity's name. Rows from
    ''' the entidadesrelacionadas end are labelled ES_HIJA and show entidades1; rows from the
    ''' entidadesrelacionadas1 end are labelled ES_PADRE and show entidades. Both navigation
    ''' collections must be loaded or loadable, as must the related entity on each row.
    ''' </summary>
    Public ReadOnly Property RelacionesEntreEntidades As List(Of EntidadRelacionada)

        Get

            ' Each row becomes a new EntidadRelacionada; idEntidad is not filled in and stays 0.
            Dim padre = (From x In Me.entidadesrelacionadas _
                         Select New EntidadRelacionada With {.RazonSocial = x.entidades1.RazonSocial, _
                                                             .TipoRelacion = EntidadRelacionada.TipoRelacionEntidadEnum.ES_HIJA, _
                                                            .CIF = x.entidades1.CIF, .EntRel = x}).ToList

            Dim hija = (From x In Me.entidadesrelacionadas1 _
              Select New EntidadRelacionada With {.RazonSocial = x.entidades.RazonSocial, _
                                                  .TipoRelacion = EntidadRelacionada.TipoRelacionEntidadEnum.ES_PADRE, _
                                                  .CIF = x.entidades.CIF, .EntRel = x}).ToList

            ' EntidadRelacionada does not override Equals, so Union compares references and, as
            ' every item is a new object, keeps all of them, duplicates included.
            Return padre.Union(hija).OrderBy(Function(x) x.RazonSocial).ToList

        End Get

    End Property

    ''' <summary>
    ''' Factory that sets the key and the non-nullable Boolean columns; every nullable column keeps
    ''' its default of Nothing.
    ''' </summary>
    Public Shared Function Createentidades(idEntidad As Integer, vIP As Boolean, esClienteSG As Boolean, esTaller As Boolean, esContrarioSiniestro As Boolean, esClienteSA As Boolean, esProveedor As Boolean) As entidades
        Dim nuevaEntidad As entidades = New entidades
        nuevaEntidad.idEntidad = idEntidad
        nuevaEntidad.VIP = vIP
        nuevaEntidad.EsClienteSG = esClienteSG
        nuevaEntidad.EsTaller = esTaller
        nuevaEntidad.EsContrarioSiniestro = esContrarioSiniestro
        nuevaEntidad.EsClienteSA = esClienteSA
        nuevaEntidad.EsProveedor = esProveedor
        Return nuevaEntidad
    End Function

    ''' <summary>
    ''' Entity key backing field.
    ''' </summary>
    Private _idEntidad As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEntidad As Integer
        Get
            Return _idEntidad
        End Get
        Set(value As Integer)
            ' Only this setter skips reporting when the value is unchanged; every other scalar
            ' setter reports on each assignment.
            If (_idEntidad <> value) Then
                ReportPropertyChanging("idEntidad")
                _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
                ReportPropertyChanged("idEntidad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' String columns pass True to SetValidValue, which lets Nothing through because the column is
    ''' nullable.
    ''' </summary>
    Private _CIF As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIF As String
        Get
            Return _CIF
        End Get
        Set(value As String)
            ReportPropertyChanging("CIF")
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property

    Private _RazonSocial As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocial As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    Private _Apellidos As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Apellidos As String
        Get
            Return _Apellidos
        End Get
        Set(value As String)
            ReportPropertyChanging("Apellidos")
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property

    Private _Nombre As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    Private _Telefono1 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1 As String
        Get
            Return _Telefono1
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1")
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property

    Private _Telefono2 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2 As String
        Get
            Return _Telefono2
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property

    Private _AfiliacionSeguridadSocial As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AfiliacionSeguridadSocial As String
        Get
            Return _AfiliacionSeguridadSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("AfiliacionSeguridadSocial")
            _AfiliacionSeguridadSocial = StructuralObject.SetValidValue(value, True, "AfiliacionSeguridadSocial")
            ReportPropertyChanged("AfiliacionSeguridadSocial")
        End Set
    End Property

    Private _Email As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email As String
        Get
            Return _Email
        End Get
        Set(value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

    Private _IBAN As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    ''' <summary>
    ''' Key of the sex enumeration; Sexo reads its description through the enumeraciones reference.
    ''' </summary>
    Private _idSexo As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSexo As Nullable(Of Integer)
        Get
            Return _idSexo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSexo")
            _idSexo = StructuralObject.SetValidValue(value, "idSexo")
            ReportPropertyChanged("idSexo")
        End Set
    End Property

    ''' <summary>
    ''' Source of FechaNacimientoSinHora; Nothing there produces ten spaces.
    ''' </summary>
    Private _FechaNacimiento As Nullable(Of DateTime)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimiento As Nullable(Of DateTime)
        Get
            Return _FechaNacimiento
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaNacimiento")
            _FechaNacimiento = StructuralObject.SetValidValue(value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property

    ''' <summary>
    ''' Source of FechaExpCarnetSinHora.
    ''' </summary>
    Private _FechaExpedicionCarnet As Nullable(Of DateTime)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaExpedicionCarnet As Nullable(Of DateTime)
        Get
            Return _FechaExpedicionCarnet
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaExpedicionCarnet")
            _FechaExpedicionCarnet = StructuralObject.SetValidValue(value, "FechaExpedicionCarnet")
            ReportPropertyChanged("FechaExpedicionCarnet")
        End Set
    End Property

    Private _idTipoPago As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoPago As Nullable(Of Integer)
        Get
            Return _idTipoPago
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoPago")
            _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            ReportPropertyChanged("idTipoPago")
        End Set
    End Property

    Private _CuentaContable As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaContable As String
        Get
            Return _CuentaContable
        End Get
        Set(value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable columns use SetValidValue without the nullable flag; Createentidades sets each
    ''' of these Booleans.
    ''' </summary>
    Private _VIP As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property VIP As Boolean
        Get
            Return _VIP
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("VIP")
            _VIP = StructuralObject.SetValidValue(value, "VIP")
            ReportPropertyChanged("VIP")
        End Set
    End Property

    Private _Situacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Situacion As String
        Get
            Return _Situacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Situacion")
            _Situacion = StructuralObject.SetValidValue(value, True, "Situacion")
            ReportPropertyChanged("Situacion")
        End Set
    End Property

    Private _Observacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observacion As String
        Get
            Return _Observacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Observacion")
            _Observacion = StructuralObject.SetValidValue(value, True, "Observacion")
            ReportPropertyChanged("Observacion")
        End Set
    End Property

    Private _EsClienteSG As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsClienteSG As Boolean
        Get
            Return _EsClienteSG
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsClienteSG")
            _EsClienteSG = StructuralObject.SetValidValue(value, "EsClienteSG")
            ReportPropertyChanged("EsClienteSG")
        End Set
    End Property

    Private _EsTaller As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsTaller As Boolean
        Get
            Return _EsTaller
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsTaller")
            _EsTaller = StructuralObject.SetValidValue(value, "EsTaller")
            ReportPropertyChanged("EsTaller")
        End Set
    End Property

    Private _EsContrarioSiniestro As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsContrarioSiniestro As Boolean
        Get
            Return _EsContrarioSiniestro
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsContrarioSiniestro")
            _EsContrarioSiniestro = StructuralObject.SetValidValue(value, "EsContrarioSiniestro")
            ReportPropertyChanged("EsContrarioSiniestro")
        End Set
    End Property

    ''' <summary>
    ''' Read by DireccionPrincipal; values of 0 or less count as no principal address.
    ''' </summary>
    Private _idDireccionPrincipal As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDireccionPrincipal As Nullable(Of Integer)
        Get
            Return _idDireccionPrincipal
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idDireccionPrincipal")
            _idDireccionPrincipal = StructuralObject.SetValidValue(value, "idDireccionPrincipal")
            ReportPropertyChanged("idDireccionPrincipal")
        End Set
    End Property

    Private _EstadoCivil As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EstadoCivil As String
        Get
            Return _EstadoCivil
        End Get
        Set(value As String)
            ReportPropertyChanging("EstadoCivil")
            _EstadoCivil = StructuralObject.SetValidValue(value, True, "EstadoCivil")
            ReportPropertyChanged("EstadoCivil")
        End Set
    End Property

    Private _EsClienteSA As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsClienteSA As Boolean
        Get
            Return _EsClienteSA
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsClienteSA")
            _EsClienteSA = StructuralObject.SetValidValue(value, "EsClienteSA")
            ReportPropertyChanged("EsClienteSA")
        End Set
    End Property

    Private _EsProveedor As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsProveedor As Boolean
        Get
            Return _EsProveedor
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsProveedor")
            _EsProveedor = StructuralObject.SetValidValue(value, "EsProveedor")
            ReportPropertyChanged("EsProveedor")
        End Set
    End Property

    Private _SHA1Passwd As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SHA1Passwd As String
        Get
            Return _SHA1Passwd
        End Get
        Set(value As String)
            ReportPropertyChanging("SHA1Passwd")
            _SHA1Passwd = StructuralObject.SetValidValue(value, True, "SHA1Passwd")
            ReportPropertyChanged("SHA1Passwd")
        End Set
    End Property

    Private _FechaAltaServiciosWeb As Nullable(Of DateTime)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaServiciosWeb As Nullable(Of DateTime)
        Get
            Return _FechaAltaServiciosWeb
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAltaServiciosWeb")
            _FechaAltaServiciosWeb = StructuralObject.SetValidValue(value, "FechaAltaServiciosWeb")
            ReportPropertyChanged("FechaAltaServiciosWeb")
        End Set
    End Property

    Private _Avisos As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Avisos As String
        Get
            Return _Avisos
        End Get
        Set(value As String)
            ReportPropertyChanging("Avisos")
            _Avisos = StructuralObject.SetValidValue(value, True, "Avisos")
            ReportPropertyChanged("Avisos")
        End Set
    End Property

    ''' <summary>
    ''' Collection navigation: the getter asks the RelationshipManager for the association and
    ''' target role, and the setter only initializes the collection when given a non-Nothing value,
    ''' as happens during deserialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "direcciones_entidades", "direcciones")>
    Public Property direcciones As EntityCollection(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of direcciones)("gestionseltefenModel.direcciones_entidades", "direcciones")
        End Get
        Set(value As EntityCollection(Of direcciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of direcciones)("gestionseltefenModel.direcciones_entidades", "direcciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidades_DireccionPrincipal", "direcciones")>
    Public Property direcciones1 As direcciones
        Get
            ' Value is Nothing when the reference has not been loaded, which is why
            ' DireccionPrincipal falls back to the direcciones collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.entidades_DireccionPrincipal", "direcciones").Value
        End Get
        Set(value As direcciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.entidades_DireccionPrincipal", "direcciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Reference object for the principal address association, giving access to Load and IsLoaded;
    ''' hidden from designers by Browsable False.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property direcciones1Reference As EntityReference(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.entidades_DireccionPrincipal", "direcciones")
        End Get
        Set(value As EntityReference(Of direcciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of direcciones)("gestionseltefenModel.entidades_DireccionPrincipal", "direcciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidades_sexoEnumeraciones", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            ' Reference through the sex association, read by Sexo.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_sexoEnumeraciones", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_sexoEnumeraciones", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_sexoEnumeraciones", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_sexoEnumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidades_TipoPagoEnumeraciones", "enumeraciones")>
    Public Property enumeraciones1 As enumeraciones
        Get
            ' Reference through the association named entidades_TipoPagoEnumeraciones, a separate
            ' role from the sex reference although both target enumeraciones.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_TipoPagoEnumeraciones", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_TipoPagoEnumeraciones", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeraciones1Reference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_TipoPagoEnumeraciones", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.entidades_TipoPagoEnumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadespolizas_entidades", "entidadespolizas")>
    Public Property entidadespolizas As EntityCollection(Of entidadespolizas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidadespolizas)("gestionseltefenModel.entidadespolizas_entidades", "entidadespolizas")
        End Get
        Set(value As EntityCollection(Of entidadespolizas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidadespolizas)("gestionseltefenModel.entidadespolizas_entidades", "entidadespolizas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' One end of the self-relation between entities; RelacionesEntreEntidades labels rows from
    ''' here ES_HIJA.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadesrelacionadas_01_entidadespadre", "entidadesrelacionadas")>
    Public Property entidadesrelacionadas As EntityCollection(Of entidadesrelacionadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidadesrelacionadas)("gestionseltefenModel.entidadesrelacionadas_01_entidadespadre", "entidadesrelacionadas")
        End Get
        Set(value As EntityCollection(Of entidadesrelacionadas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidadesrelacionadas)("gestionseltefenModel.entidadesrelacionadas_01_entidadespadre", "entidadesrelacionadas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Other end of the self-relation; rows from here are labelled ES_PADRE.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadesrelacionadas_02_entidadeshijo", "entidadesrelacionadas")>
    Public Property entidadesrelacionadas1 As EntityCollection(Of entidadesrelacionadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidadesrelacionadas)("gestionseltefenModel.entidadesrelacionadas_02_entidadeshijo", "entidadesrelacionadas")
        End Get
        Set(value As EntityCollection(Of entidadesrelacionadas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidadesrelacionadas)("gestionseltefenModel.entidadesrelacionadas_02_entidadeshijo", "entidadesrelacionadas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_clientes", "facturas")>
    Public Property facturas As EntityCollection(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("gestionseltefenModel.facturas_clientes", "facturas")
        End Get
        Set(value As EntityCollection(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("gestionseltefenModel.facturas_clientes", "facturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "FK_idEntidad", "entidades_tokens")>
    Public Property entidades_tokens As EntityCollection(Of entidades_tokens)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidades_tokens)("gestionseltefenModel.FK_idEntidad", "entidades_tokens")
        End Get
        Set(value As EntityCollection(Of entidades_tokens))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidades_tokens)("gestionseltefenModel.FK_idEntidad", "entidades_tokens", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "personasdecontactoEntidad", "personasdecontactoentidades")>
    Public Property personasdecontactoentidades As EntityCollection(Of personasdecontactoentidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of personasdecontactoentidades)("gestionseltefenModel.personasdecontactoEntidad", "personasdecontactoentidades")
        End Get
        Set(value As EntityCollection(Of personasdecontactoentidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of personasdecontactoentidades)("gestionseltefenModel.personasdecontactoEntidad", "personasdecontactoentidades", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_entidades_01_Tomador", "polizasagrario")>
    Public Property polizasagrario As EntityCollection(Of polizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_entidades_01_Tomador", "polizasagrario")
        End Get
        Set(value As EntityCollection(Of polizasagrario))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_entidades_01_Tomador", "polizasagrario", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_entidades_02_asegurado", "polizasagrario")>
    Public Property polizasagrario1 As EntityCollection(Of polizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_entidades_02_asegurado", "polizasagrario")
        End Get
        Set(value As EntityCollection(Of polizasagrario))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_entidades_02_asegurado", "polizasagrario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two collections target siniestros through different associations, siniestros_contrario here
    ''' and siniestros_taller below.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_contrario", "siniestros")>
    Public Property siniestros As EntityCollection(Of siniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of siniestros)("gestionseltefenModel.siniestros_contrario", "siniestros")
        End Get
        Set(value As EntityCollection(Of siniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of siniestros)("gestionseltefenModel.siniestros_contrario", "siniestros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "siniestros_taller", "siniestros")>
    Public Property siniestros1 As EntityCollection(Of siniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of siniestros)("gestionseltefenModel.siniestros_taller", "siniestros")
        End Get
        Set(value As EntityCollection(Of siniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of siniestros)("gestionseltefenModel.siniestros_taller", "siniestros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Flat row built by RelacionesEntreEntidades for display, keeping the underlying relation row
    ''' in EntRel.
    ''' </summary>
    Public Class EntidadRelacionada

        ''' <summary>
        ''' Not set by RelacionesEntreEntidades, so it stays 0 for rows built there.
        ''' </summary>
        Public Property idEntidad As Integer
        Public Property CIF As String
        Public Enum TipoRelacionEntidadEnum
            ES_HIJA
            ES_PADRE
        End Enum
        Public Property TipoRelacion As TipoRelacionEntidadEnum

        ''' <summary>
        ''' Turns the enum name into text, e.g. ES_HIJA gives "ES HIJA".
        ''' </summary>
        Public ReadOnly Property DescripcionTipoRelacion As String
            Get
                Return TipoRelacion.ToString.Replace("_", " ")
            End Get
        End Property

        Public Property RazonSocial As String
        ''' <summary>
        ''' Relation row this item was built from, so callers can reach the tracked entity.
        ''' </summary>
        Public Property EntRel As entidadesrelacionadas

    End Class

End Class
