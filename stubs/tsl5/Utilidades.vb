' Stand-in for tsl5 (the maker's utility library): process-wide helpers.
Imports System.IO
Imports System.Xml.Serialization

Namespace tsl5

    Public Module Utilidades
        ''' <summary>The current client session.</summary>
        Public dsc As New Datos.DatosSesionCliente

        ''' <summary>Name of the logged-in user.</summary>
        Public Property NombreUsuario As String

        ''' <summary>Id of the enumeration TIPP.PE, once it has been read.</summary>
        Public Property idTippPE As Integer?

        ''' <summary>The application's error log: one line per entry, appended.</summary>
        Private ReadOnly FicheroLog As String = Path.Combine(Path.GetTempPath(), "errores.log")

        Public Function AhoraMysql(ctx As System.Data.Entity.Core.Objects.ObjectContext) As Date
            Return bbdd.AhoraMysql(ctx)
        End Function

        ''' <summary>Reads an object of type Tipo from its XML; Comprimido when the bytes are GZip.</summary>
        Public Function Deserializa(Datos As Byte(), Tipo As Type, Comprimido As Boolean) As Object
            Dim st As Stream = New MemoryStream(Datos)
            If Comprimido Then st = New Compression.GZipStream(st, Compression.CompressionMode.Decompress)
            Using st
                Return New XmlSerializer(Tipo).Deserialize(st)
            End Using
        End Function

        ''' <summary>XML text of an object (an entity, or a list of them).</summary>
        Public Function Serializar(Objeto As Object) As String
            Dim xs As New XmlSerializer(Objeto.GetType)
            Using sw As New StringWriter
                xs.Serialize(sw, Objeto)
                Return sw.ToString
            End Using
        End Function

        Public Sub AñadeLog(Tipo As Enumeraciones.TipoLog, Titulo As String, Texto As String, ex As Exception)
            Dim Linea = String.Join(vbTab, Now.ToString("yyyy-MM-dd HH:mm:ss"), Tipo, Titulo, Texto, If(ex Is Nothing, "", ex.ToString))
            File.AppendAllText(FicheroLog, Linea.Replace(vbCrLf, " ").Replace(vbLf, " ") & Environment.NewLine)
        End Sub
    End Module

End Namespace
