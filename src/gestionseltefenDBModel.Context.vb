' Declares three Entity Framework DbContext classes, each tied to its own named connection string
' and each exposing its tables as DbSet properties: entidadesgestionseltefen with the large set of
' tables, documentacionseltefen with three and entidadesseltefen with one. Every context takes its
' model from the mapping metadata reached through that connection string rather than from the
' classes, and refuses convention-based model building by throwing in OnModelCreating. A caller
' creates a context with the parameterless constructor, queries or edits through its sets and
' saves through the same instance. Option Strict Off lets this file use implicit narrowing
' conversions and late binding.
Option Strict Off
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses


Partial Public Class entidadesgestionseltefen
    Inherits DbContext

    ''' <summary>
    ''' The name= prefix makes DbContext look up the connection string by this exact name in the
    ''' application configuration and throw if it is missing, instead of creating a database by
    ''' convention.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=entidadesgestionseltefen")
    End Sub

    ''' <summary>
    ''' Only reached when the connection string carries no model metadata, which would make the
    ''' context derive a model from the entity classes; throwing makes that misconfiguration fail
    ''' when the model is first needed instead of producing a different model.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(ByVal modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' DbContext assigns a set to every public DbSet property with a setter while it is
    ''' constructed, so these are not Nothing right after New; Overridable lets a derived class
    ''' replace any of them.
    ''' </summary>
    Public Overridable Property accionesexplorador() As DbSet(Of accionesexplorador)
    Public Overridable Property acciones() As DbSet(Of acciones)
    Public Overridable Property acciones_acciones() As DbSet(Of acciones_acciones)
    Public Overridable Property almacenesbackup() As DbSet(Of almacenesbackup)
    Public Overridable Property conceptosimportador() As DbSet(Of conceptosimportador)
    Public Overridable Property configuracion() As DbSet(Of configuracion)
    Public Overridable Property verconfiguracion() As DbSet(Of verconfiguracion)
    Public Overridable Property documentos() As DbSet(Of documentos)
    Public Overridable Property formatosdocumentos() As DbSet(Of formatosdocumentos)
    Public Overridable Property gruposusuarios() As DbSet(Of gruposusuarios)
    Public Overridable Property usuarios() As DbSet(Of usuarios)
    Public Overridable Property instrucciones() As DbSet(Of instrucciones)
    Public Overridable Property log() As DbSet(Of log)
    Public Overridable Property parametrosgenerales() As DbSet(Of parametrosgenerales)
    Public Overridable Property conexion() As DbSet(Of conexion)
    Public Overridable Property permisos() As DbSet(Of permisos)
    Public Overridable Property tipospermisos() As DbSet(Of tipospermisos)
    Public Overridable Property aplicaciones() As DbSet(Of aplicaciones)
    Public Overridable Property tiposaplicaciones() As DbSet(Of tiposaplicaciones)
    Public Overridable Property tiposdocumentos() As DbSet(Of tiposdocumentos)
    Public Overridable Property tablasestructuras() As DbSet(Of tablasestructuras)
    Public Overridable Property vistastablasestructuras() As DbSet(Of vistastablasestructuras)
    Public Overridable Property ImportarLogs() As DbSet(Of ImportarLogs)
    Public Overridable Property visualizacion() As DbSet(Of visualizacion)
    Public Overridable Property aplicacionesperfiles() As DbSet(Of aplicacionesperfiles)
    Public Overridable Property celdasplantillasdocumentos() As DbSet(Of celdasplantillasdocumentos)
    Public Overridable Property plantillas_conceptos() As DbSet(Of plantillas_conceptos)
    Public Overridable Property conceptos() As DbSet(Of conceptos)
    Public Overridable Property plantillas_documentos() As DbSet(Of plantillas_documentos)
    Public Overridable Property listados() As DbSet(Of listados)
    Public Overridable Property perfiles() As DbSet(Of perfiles)
    Public Overridable Property listados_perfiles() As DbSet(Of listados_perfiles)
    Public Overridable Property aplicaciones_listados() As DbSet(Of aplicaciones_listados)
    Public Overridable Property ConsultasSQLPersonalizadas() As DbSet(Of ConsultasSQLPersonalizadas)
    Public Overridable Property asientosmodelos() As DbSet(Of asientosmodelos)
    Public Overridable Property apuntesmodelo() As DbSet(Of apuntesmodelo)
    Public Overridable Property asientos() As DbSet(Of asientos)
    Public Overridable Property apuntes() As DbSet(Of apuntes)
    Public Overridable Property conceptosapuntes() As DbSet(Of conceptosapuntes)
    Public Overridable Property tiposdocumentosapuntes() As DbSet(Of tiposdocumentosapuntes)
    Public Overridable Property tiposasientos() As DbSet(Of tiposasientos)
    Public Overridable Property remesas() As DbSet(Of remesas)
    Public Overridable Property remesasapuntes() As DbSet(Of remesasapuntes)
    Public Overridable Property estadosremesas() As DbSet(Of estadosremesas)
    Public Overridable Property ejercicios() As DbSet(Of ejercicios)
    Public Overridable Property estados() As DbSet(Of estados)
    Public Overridable Property formasdepago() As DbSet(Of formasdepago)
    Public Overridable Property sectores() As DbSet(Of sectores)
    Public Overridable Property tiposarchivos() As DbSet(Of tiposarchivos)
    Public Overridable Property gruposconceptos() As DbSet(Of gruposconceptos)
    Public Overridable Property plan() As DbSet(Of plan)
    Public Overridable Property entidadesfinancieras() As DbSet(Of entidadesfinancieras)
    Public Overridable Property bancos() As DbSet(Of bancos)
    Public Overridable Property clases() As DbSet(Of clases)
    Public Overridable Property formulas() As DbSet(Of formulas)
    Public Overridable Property aplicacionesasientos() As DbSet(Of aplicacionesasientos)
    Public Overridable Property autorizacionesgrupos() As DbSet(Of autorizacionesgrupos)

End Class

Namespace DocumentacionSeltefen
Partial Public Class documentacionseltefen
    Inherits DbContext

    ''' <summary>
    ''' This context has its own connection string. Its sets cannot be combined in one query, or
    ''' saved in one SaveChanges call, with the sets of entidadesgestionseltefen.
    ''' </summary>
    Public Sub New()
        ' Same lookup rule as the main context: construction throws if no documentacionseltefen
        ' entry exists in configuration.
        MyBase.New("name=documentacionseltefen")
    End Sub

    ''' <summary>
    ''' Same guard as in entidadesgestionseltefen: a connection string without model metadata fails
    ''' here.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(ByVal modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

    Public Overridable Property catalogos() As DbSet(Of catalogos)
    Public Overridable Property contratos() As DbSet(Of contratos)
    Public Overridable Property tipocontratos() As DbSet(Of tipocontratos)

End Class
End Namespace

Namespace bdEntidadesSeltefen
Partial Public Class entidadesseltefen
    Inherits DbContext

    Public Sub New()
        ' Lives in the bdEntidadesSeltefen namespace, so callers need that qualifier or an
        ' Imports; it reads the entidadesseltefen connection string under the same missing-entry
        ' rule.
        MyBase.New("name=entidadesseltefen")
    End Sub

    Protected Overrides Sub OnModelCreating(ByVal modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' The only DbSet of empresas among the three contexts, so those rows are queried and saved
    ''' only through an entidadesseltefen instance.
    ''' </summary>
    Public Overridable Property empresas() As DbSet(Of empresas)

End Class
End Namespace
