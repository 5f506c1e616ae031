' Partial class of an Entity Framework policy entity, extended with working copies of the
' policyholder's data and lookups over the policy's linked parties. The first region fills a set
' of temporary policyholder fields from either a standalone entity or a policy–entity link, or
' blanks them. Each of those paths ends by calling RefrescaDatosTomadorTMP so that anything bound
' to those fields is notified. The second region adds read-only properties that scan the
' entidadespolizas collection on every read and return the first link holding a given role flag or
' Observaciones label. Nothing is cached, so the results always reflect the collection's current
' contents.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports tsl5.Extensiones

Partial Public Class polizassg
    Inherits EntityObject

#Region "Tomador más que cliente"


    ''' <summary>
    ''' Copies data from a standalone entity, so the address comes from its direcciones1 navigation
    ''' and all four role flags are forced to False. If direcciones1 is Nothing, the postal code,
    ''' street, municipality code, town and province fields are not touched and keep whatever values
    ''' they held before the call.
    ''' </summary>
    Public Sub RellenaDatosTmpTomador(Entidad As entidades)
        Me.CifTomadorTmp = Entidad.CIF
        Me.RazonSocialTomadorTmp = Entidad.RazonSocial
        ' The checks go down one level at a time: address, then municipality, then province. When
        ' a level is missing, its fields and every field below it keep their previous values, so a
        ' stale province can remain next to a new town.
        If Not Entidad.direcciones1 Is Nothing Then
            Me.CodigoPostalTomadorTmp = Entidad.direcciones1.CodigoPostal
            Me.DomicilioTomadorTmp = Entidad.direcciones1.Direccion
            Me.CodigoPoblacionTomadorTmp = Entidad.direcciones1.CodigoMunicipio
            If Not Entidad.direcciones1.municipios Is Nothing Then
                Me.PoblacionTomadorTmp = Entidad.direcciones1.municipios.Nombre
                If Not Entidad.direcciones1.municipios.provincias Is Nothing Then
                    Me.ProvinciaTomadorTmp = Entidad.direcciones1.municipios.provincias.Nombre
                End If
            End If
        End If
        Me.TelefonoTomador1Tmp = Entidad.Telefono1
        Me.TelefonoTomador2Tmp = Entidad.Telefono2
        Me.EmailTomadorTmp = Entidad.Email
        Me.TomadorEsConductorHabitualTmp = False
        Me.TomadorEsPagadorTmp = False
        Me.TomadorEsConductorOcasionalTmp = False
        Me.TomadorEsPropietarioTmp = False
        Me.idSexoTomadorTmp = Entidad.idSexo
        Me.FechaNacimientoTomadorTmp = Entidad.FechaNacimiento
        Me.FechaCarnetTomadorTmp = Entidad.FechaExpedicionCarnet
        ' Notification is raised once, after every field has been assigned, so listeners never see
        ' a half-filled policyholder.
        RefrescaDatosTomadorTMP()
    End Sub


    ''' <summary>
    ''' Copies data from a policy link. The address, phones, email and role flags come from the link
    ''' itself, while CIF, name, sex and dates come from the linked entity. If the link has no
    ''' entity, the method changes nothing and raises no notification.
    ''' </summary>
    Public Sub RellenaDatosTmpTomador(ep As entidadespolizas)
        ' e is read before the Nothing check but is dereferenced only inside the guarded block, so
        ' a missing entity causes no error here.
        Dim e As entidades = ep.entidades
        If Not ep.entidades Is Nothing Then
            Me.CifTomadorTmp = e.CIF
            Me.RazonSocialTomadorTmp = e.RazonSocial
            If Not ep.direcciones Is Nothing Then
                Me.CodigoPostalTomadorTmp = ep.direcciones.CodigoPostal
                Me.DomicilioTomadorTmp = ep.direcciones.Direccion
                Me.CodigoPoblacionTomadorTmp = ep.direcciones.CodigoMunicipio
                If Not ep.direcciones.municipios Is Nothing Then
                    Me.PoblacionTomadorTmp = ep.direcciones.municipios.Nombre
                    If Not ep.direcciones.municipios.provincias Is Nothing Then
                        Me.ProvinciaTomadorTmp = ep.direcciones.municipios.provincias.Nombre
                    End If
                End If
            End If
            Me.TelefonoTomador1Tmp = ep.Telefono1
            Me.TelefonoTomador2Tmp = ep.Telefono2
            Me.EmailTomadorTmp = ep.Email
            ' Unlike the overload above, the role flags here reflect the link's real roles. For
            ' example, a link marked as payer sets TomadorEsPagadorTmp to True.
            Me.TomadorEsConductorHabitualTmp = ep.EsConductorHabitual
            Me.TomadorEsPagadorTmp = ep.EsPagador
            Me.TomadorEsConductorOcasionalTmp = ep.EsConductorOcasional
            Me.TomadorEsPropietarioTmp = ep.EsPropietario
            Me.idSexoTomadorTmp = e.idSexo
            Me.FechaNacimientoTomadorTmp = e.FechaNacimiento
            Me.FechaCarnetTomadorTmp = e.FechaExpedicionCarnet
            RefrescaDatosTomadorTMP()
        End If
    End Sub

    ''' <summary>
    ''' Resets every temporary policyholder field. Text fields become "", flags become False, and
    ''' sex and dates become Nothing. It then notifies, in the same order as the fill methods.
    ''' </summary>
    Public Sub VaciaDatosTmpTomador()
        Me.CifTomadorTmp = ""
        Me.RazonSocialTomadorTmp = ""
        Me.CodigoPostalTomadorTmp = ""
        Me.DomicilioTomadorTmp = ""
        Me.CodigoPoblacionTomadorTmp = ""
        Me.PoblacionTomadorTmp = ""
        Me.ProvinciaTomadorTmp = ""
        Me.TelefonoTomador1Tmp = ""
        Me.TelefonoTomador2Tmp = ""
        Me.EmailTomadorTmp = ""
        Me.TomadorEsConductorHabitualTmp = False
        Me.TomadorEsPagadorTmp = False
        Me.TomadorEsConductorOcasionalTmp = False
        Me.TomadorEsPropietarioTmp = False
        Me.idSexoTomadorTmp = Nothing
        Me.FechaNacimientoTomadorTmp = Nothing
        Me.FechaCarnetTomadorTmp = Nothing
        RefrescaDatosTomadorTMP()
    End Sub

    ''' <summary>
    ''' Raises OnPropertyChanged for all 17 temporary policyholder properties, named by string
    ''' literals. Renaming or adding one of those properties requires updating this list, or bound
    ''' views will not refresh that field.
    ''' </summary>
    Public Sub RefrescaDatosTomadorTMP()
        Me.OnPropertyChanged("CifTomadorTmp")
        Me.OnPropertyChanged("RazonSocialTomadorTmp")
        Me.OnPropertyChanged("CodigoPostalTomadorTmp")
        Me.OnPropertyChanged("DomicilioTomadorTmp")
        Me.OnPropertyChanged("CodigoPoblacionTomadorTmp")
        Me.OnPropertyChanged("PoblacionTomadorTmp")
        Me.OnPropertyChanged("ProvinciaTomadorTmp")
        Me.OnPropertyChanged("TelefonoTomador1Tmp")
        Me.OnPropertyChanged("TelefonoTomador2Tmp")
        Me.OnPropertyChanged("EmailTomadorTmp")
        Me.OnPropertyChanged("TomadorEsConductorHabitualTmp")
        Me.OnPropertyChanged("TomadorEsPagadorTmp")
        Me.OnPropertyChanged("TomadorEsConductorOcasionalTmp")
        Me.OnPropertyChanged("TomadorEsPropietarioTmp")
        Me.OnPropertyChanged("idSexoTomadorTmp")
        Me.OnPropertyChanged("FechaNacimientoTomadorTmp")
        Me.OnPropertyChanged("FechaCarnetTomadorTmp")
    End Sub

#End Region

#Region "Multiclientes"

    ''' <summary>
    ''' Returns the entity of the first link flagged EsPropietario, or Nothing. Any runs before
    ''' First, so First cannot throw for lack of a match while the collection is unchanged. When
    ''' several links carry the flag, collection order decides which one wins.
    ''' </summary>
    Public ReadOnly Property Propietario As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPropietario) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPropietario).entidades
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Uses the address stored on the owner link rather than the entity's own address, which
    ''' matches the source the link overload of RellenaDatosTmpTomador uses.
    ''' </summary>
    Public ReadOnly Property DireccionPropietario As direcciones
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPropietario) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPropietario).direcciones
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property Telefono1Propietario As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPropietario) Then
                ' Text accessors return "" instead of Nothing when no link matches. When a link
                ' does match, its value is passed through NothingAVacio from tsl5.Extensiones.
                Return Me.entidadespolizas.First(Function(x) x.EsPropietario).Telefono1.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Telefono2Propietario As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPropietario) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPropietario).Telefono2.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property EmailPropietario As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPropietario) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPropietario).Email.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same first-match pattern as the owner accessors, keyed on EsConductorHabitual. The address,
    ''' phone and email properties below it read from that same first flagged link.
    ''' </summary>
    Public ReadOnly Property Conductor As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsConductorHabitual) Then
                Return Me.entidadespolizas.First(Function(x) x.EsConductorHabitual).entidades
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property DireccionConductor As direcciones
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsConductorHabitual) Then
                Return Me.entidadespolizas.First(Function(x) x.EsConductorHabitual).direcciones
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property Telefono1Conductor As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsConductorHabitual) Then
                Return Me.entidadespolizas.First(Function(x) x.EsConductorHabitual).Telefono1.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Telefono2Conductor As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsConductorHabitual) Then
                Return Me.entidadespolizas.First(Function(x) x.EsConductorHabitual).Telefono2.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property EmailConductor As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsConductorHabitual) Then
                Return Me.entidadespolizas.First(Function(x) x.EsConductorHabitual).Email.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Insured slots are not flags. They are found by an exact match of the link's Observaciones
    ''' text against "Asegurado1" to "Asegurado4". With VB string equality, a link whose
    ''' Observaciones is Nothing simply fails to match rather than raising an error.
    ''' </summary>
    Public ReadOnly Property Asegurado1 As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.Observaciones = "Asegurado1") Then
                Return Me.entidadespolizas.First(Function(x) x.Observaciones = "Asegurado1").entidades
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Second insured slot, matched on Observaciones equal to "Asegurado2"; returns Nothing when no
    ''' link carries that label.
    ''' </summary>
    Public ReadOnly Property Asegurado2 As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.Observaciones = "Asegurado2") Then
                Return Me.entidadespolizas.First(Function(x) x.Observaciones = "Asegurado2").entidades
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Third insured slot, matched on Observaciones equal to "Asegurado3"; returns Nothing when no
    ''' link carries that label.
    ''' </summary>
    Public ReadOnly Property Asegurado3 As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.Observaciones = "Asegurado3") Then
                Return Me.entidadespolizas.First(Function(x) x.Observaciones = "Asegurado3").entidades
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Fourth insured slot, matched on Observaciones equal to "Asegurado4"; returns Nothing when no
    ''' link carries that label.
    ''' </summary>
    Public ReadOnly Property Asegurado4 As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.Observaciones = "Asegurado4") Then
                Return Me.entidadespolizas.First(Function(x) x.Observaciones = "Asegurado4").entidades
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Payer lookup keyed on EsPagador. The accessors that follow take the address, phones and
    ''' email from the same first flagged link.
    ''' </summary>
    Public ReadOnly Property Pagador As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPagador) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPagador).entidades
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the address stored on the first payer link, or Nothing when no link is flagged
    ''' EsPagador.
    ''' </summary>
    Public ReadOnly Property DireccionPagador As direcciones
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPagador) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPagador).direcciones
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property Telefono1Pagador As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPagador) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPagador).Telefono1.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Telefono2Pagador As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPagador) Then
                Return Me.entidadespolizas.First(Function(x) x.EsPagador).Telefono2.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property EmailPagador As String
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsPagador) Then
                ' As with the other parties, a missing payer gives "" here rather than Nothing, so
                ' callers can concatenate or display the result without a check.
                Return Me.entidadespolizas.First(Function(x) x.EsPagador).Email.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' The occasional driver exposes only its entity. There are no address, phone or email
    ''' accessors keyed on EsConductorOcasional.
    ''' </summary>
    Public ReadOnly Property ConductorOcasional As entidades
        Get
            If Me.entidadespolizas.Any(Function(x) x.EsConductorOcasional) Then
                Return Me.entidadespolizas.First(Function(x) x.EsConductorOcasional).entidades
            Else
                Return Nothing
            End If
        End Get
    End Property


#End Region


End Class
