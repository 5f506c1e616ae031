' Extends the policy-document entity with a checked flag stored as a check date and user, a shared
' routine that adds a document entry to a policy for each matching requested-document definition,
' and a readable label for the numeric Tipo.
Partial Public Class documentospolizassg

    Public Property DocumentoComprobado As Boolean
        Get
            Return FechaComprobacion.HasValue
        End Get
        Set(value As Boolean)
            ' Setting true stamps the current time and dsc.idUsuario, and setting false clears
            ' both, so the flag is read back only from FechaComprobacion.
            If value Then
                FechaComprobacion = Now
                idUsuarioComprueba = dsc.idUsuario
            Else
                FechaComprobacion = Nothing
                idUsuarioComprueba = Nothing
            End If

            OnPropertyChanged(NameOf(idUsuarioComprueba))
            OnPropertyChanged(NameOf(FechaComprobacion))
        End Set
    End Property

    ''' <summary>
    ''' Given IDs select exactly those definitions, ignoring idRamo, while Nothing selects every
    ''' definition matching the policy's idRamo.
    ''' </summary>
    Public Shared Sub GeneraDocumentosASolicitar(bd As gestionseltefenEntities, Poliza As polizassg, Optional idDocsASolicitar As List(Of Integer) = Nothing)
        Dim listaDocumentosASolicitar As List(Of documentosasolicitar)

        If idDocsASolicitar IsNot Nothing Then
            listaDocumentosASolicitar = bd.documentosasolicitar.Where(Function(x) idDocsASolicitar.Contains(x.idDocumento)).ToList
        Else
            listaDocumentosASolicitar = bd.documentosasolicitar.Where(Function(x) x.idRamo = Poliza.idRamo).ToList
        End If

        ' First throws if no enumeration has code TIPP_BA.
        Dim idTipoPagoAnual As Integer = bd.enumeraciones.First(Function(x) x.Codigo = enumeraciones.TipoPago.TIPP_BA).idEnumeracion

        For Each objDocumentoASolicitar As documentosasolicitar In listaDocumentosASolicitar
            Dim ObjNuevoDocumento As New documentospolizassg
            ' New entries are only attached to the policy and nothing is saved here.
            Poliza.documentospolizassg.Add(ObjNuevoDocumento)
            ObjNuevoDocumento.Descripcion = objDocumentoASolicitar.enumeraciones.Descripcion
            ObjNuevoDocumento.idDocumentoASolicitar = objDocumentoASolicitar.idDocumento
            ObjNuevoDocumento.Obligatorio = objDocumentoASolicitar.Obligatorio
            ObjNuevoDocumento.Fecha = Date.Now

            ' A DOCRAM_MDTO document stays optional whenever the policy's payment type is not
            ' TIPP_BA.
            If (Poliza.idTipoPago <> idTipoPagoAnual) And objDocumentoASolicitar.enumeraciones.Codigo = enumeraciones.DocumentosARamo.DOCRAM_MDTO Then
                ObjNuevoDocumento.Obligatorio = False
            End If

        Next
    End Sub

    Public ReadOnly Property DescripcionTipo
        Get
            ' Tipo 3 gives "CERTIFICADO SEGURO", while an unlisted value such as 5 gives "5".
            Return CType(Tipo, TipoDocumentoEnum).ToString().Replace("_", " ")
        End Get
    End Property
    Enum TipoDocumentoEnum
        DESCONOCIDO = 0
        PÓLIZA = 1
        CARTA_SUPLEMENTO = 2
        CERTIFICADO_SEGURO = 3
        RECIBO = 10
        OTROS = 100
    End Enum

End Class
