Imports System.IO
Imports System.Xml.Serialization

Partial Public Class gestionseltefenEntities

    ''' <summary>
    ''' The host screen that opened the context (Nothing outside a screen).
    ''' </summary>
    Public Property Aplicacion As tsWPF.tsUserControl

    ''' <summary>
    ''' Pipe-separated application names that NuevoContextoCE passes to the save hooks.
    ''' </summary>
    Public Property OtrosDatos As String

    Private Shared _ListaConexiones As List(Of Conexion)

    ''' <summary>
    ''' The configured connections, read once from Conexiones.xml beside the library.
    ''' </summary>
    Public Shared ReadOnly Property ListaConexiones As List(Of Conexion)
        Get
            If _ListaConexiones Is Nothing Then
                Dim Fichero As String = Path.Combine(Path.GetDirectoryName(GetType(gestionseltefenEntities).Assembly.Location), "Conexiones.xml")
                Using fs As New FileStream(Fichero, FileMode.Open, FileAccess.Read)
                    _ListaConexiones = CType(New XmlSerializer(GetType(List(Of Conexion)), New XmlRootAttribute("Conexiones")).Deserialize(fs), List(Of Conexion))
                End Using
            End If
            Return _ListaConexiones
        End Get
    End Property

    ''' <summary>
    ''' The connection chosen for this process: the only one configured, or the one picked in
    ''' dxwConexiones the first time a choice among several was asked for.
    ''' </summary>
    Private Shared _ConexionSeleccionada As Conexion

    Public Shared Function NuevoContexto(Optional ConEventos As Boolean = False, Optional Desarrollo As Boolean = False, Optional Interno As Boolean = False, Optional Remoto As Boolean? = Nothing, Optional FuerzaSeleccion As Boolean = True, Optional Aplicacion As tsWPF.tsUserControl = Nothing) As gestionseltefenEntities
        If _ConexionSeleccionada Is Nothing Then
            If ListaConexiones.Count = 1 OrElse Not FuerzaSeleccion Then
                _ConexionSeleccionada = ListaConexiones.First
            Else
                _ConexionSeleccionada = SeleccionaConexion()
            End If
        End If
        Return NuevoContextoCN(_ConexionSeleccionada.Nombre, ConEventos, Desarrollo, If(Remoto, EsRemoto), FuerzaSeleccion, Aplicacion)
    End Function

    Private Shared Function SeleccionaConexion() As Conexion
        Dim Ventana As New dxwConexiones(ListaConexiones)
        If Ventana.ShowDialog() Then Return Ventana.ConexionSeleccionada
        Return Nothing
    End Function

    ''' <summary>
    ''' The client address as the database server sees it.
    ''' </summary>
    Private Shared Function ObtieneIPMysql(bd As gestionseltefenEntities) As String
        Return bd.ExecuteStoreQuery(Of String)("SELECT CONVERT(SUBSTRING_INDEX(USER(), '@', -1) USING utf8mb4)").First
    End Function

    ''' <summary>
    ''' SavingChanges handler of the contexts opened with events: the audit of parties and the
    ''' user stamps of claim actions.
    ''' </summary>
    Private Shared Sub GuardandoCambios(sender As Object, e As EventArgs)
        Dim bd As gestionseltefenEntities = CType(sender, gestionseltefenEntities)
        bdGestionSeltefen.entidades.GuardandoCambios(bd, bd.OtrosDatos)
        bdGestionSeltefen.siniestros.GuardandoCambios(bd)
    End Sub

    ''' <summary>
    ''' Web description of a situation and payment type: the two enumeration descriptions.
    ''' </summary>
    Public Shared Function ObtieneSituacionWeb(idSituacion As Integer?, idTipoPago As Integer?) As String
        If _ListaSituacionesWeb Is Nothing Then
            Using db = NuevoContexto(Remoto:=False, FuerzaSeleccion:=True)
                _ListaSituacionesWeb = db.enumeraciones.Include("gruposenumeraciones").ToList
            End Using
            _ListaPagoWeb = _ListaSituacionesWeb.Where(Function(x) x.gruposenumeraciones.Grupo = "TIPP").ToList
        End If
        Dim Situacion = _ListaSituacionesWeb.FirstOrDefault(Function(x) x.idEnumeracion = idSituacion.GetValueOrDefault)
        Dim Pago = _ListaPagoWeb.FirstOrDefault(Function(x) x.idEnumeracion = idTipoPago.GetValueOrDefault)
        Return String.Join(" - ", {If(Situacion Is Nothing, "", Situacion.Descripcion), If(Pago Is Nothing, "", Pago.Descripcion)}.Where(Function(x) x <> ""))
    End Function

End Class
