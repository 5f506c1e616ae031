' Defines a reduced policy record and, for claim actions, action progress and claim state, local
' numeric codes with mappings from the ProcesosEIAC_V6 key enums plus readable descriptions. Each
' ObtieneXxxV6 function turns a library key into the integer value of a local enum, falling back
' to 99 (DESCONOCIDA) for anything it does not match. The Descripcion properties read the nullable
' code properties back through the same local enums and turn the member name into display text.
Imports ProcesosEIAC_V6

''' <summary>
''' Plain property holder; FechaBaja is nullable so a policy with no cancellation has Nothing there
''' instead of a default date.
''' </summary>
Public Class PolizaReducida
    Property idPoliza As Integer
    Property NumeroPoliza As String
    Property Matricula As String
    Property CIFTomador As String
    Property idRamo As Integer
    Property idCompania As Integer
    Property FechaEfecto As Date
    Property FechaVencimiento As Date
    Property FechaBaja As Date?
    Property CausaBaja As String

End Class
Partial Public Class accionessiniestros_eiac
    ''' <summary>
    ''' Integer codes produced by ObtieneAccionSiniestroV6; INDEMNIZACIÓN (5) is never returned by
    ''' that function, and unmatched keys become 99.
    ''' </summary>
    Public Enum ClavesAccionSiniestroEnum
        DOCUMENTACIÓN_O_INFORMACIÓN = 1
        JUDICIAL = 2
        PERITACIÓN = 3
        REPARACIÓN = 4
        INDEMNIZACIÓN = 5
        DESCONOCIDA = 99
    End Enum
    Public Enum ClavesSituacionAccionEnum
        PENDIENTE_DE_INICIO = 1
        EN_CURSO_DE_EJECUCIÓN_INICIADA = 2
        FINALIZADA = 3
        DESCONOCIDA = 99
    End Enum

    ''' <summary>
    ''' Maps four library keys to local codes, e.g. Sentencia gives JUDICIAL (2); any other key, or
    ''' an exception, gives 99, so every path returns a value despite the nullable result type.
    ''' </summary>
    Public Shared Function ObtieneAccionSiniestroV6(ByVal clave As claves_accionsiniestro) As Integer?
        Try
            Select Case clave
                Case claves_accionsiniestro.DocumentacionInformacion : Return ClavesAccionSiniestroEnum.DOCUMENTACIÓN_O_INFORMACIÓN
                Case claves_accionsiniestro.Sentencia : Return ClavesAccionSiniestroEnum.JUDICIAL
                Case claves_accionsiniestro.Peritacion : Return ClavesAccionSiniestroEnum.PERITACIÓN
                Case claves_accionsiniestro.Reparacion : Return ClavesAccionSiniestroEnum.REPARACIÓN
                Case Else : Return ClavesAccionSiniestroEnum.DESCONOCIDA
            End Select

        Catch ex As Exception
            Return ClavesAccionSiniestroEnum.DESCONOCIDA
        End Try

    End Function
    ''' <summary>
    ''' Same pattern as the action mapping: three known keys give codes 1 to 3, anything else 99.
    ''' </summary>
    Public Shared Function ObtieneSituacionAccionV6(ByVal clave As claves_situacionaccion) As Integer?
        Try
            Select Case clave
                Case claves_situacionaccion.PendienteDeInicio : Return ClavesSituacionAccionEnum.PENDIENTE_DE_INICIO
                Case claves_situacionaccion.EnCursoDeEjecucionIniciada : Return ClavesSituacionAccionEnum.EN_CURSO_DE_EJECUCIÓN_INICIADA
                Case claves_situacionaccion.Finalizada : Return ClavesSituacionAccionEnum.FINALIZADA
                Case Else : Return ClavesSituacionAccionEnum.DESCONOCIDA
            End Select

        Catch ex As Exception
            Return ClavesSituacionAccionEnum.DESCONOCIDA
        End Try

    End Function

    Public ReadOnly Property DescripcionAccionSiniestro As String
        Get
            If AccionSiniestro.HasValue Then
                ' Casting the stored integer to the enum lets ToString yield the member name, e.g.
                ' 3 becomes "PERITACIÓN".
                Dim temp As ClavesAccionSiniestroEnum = AccionSiniestro.Value
                ' Underscores become spaces, so 1 reads "DOCUMENTACIÓN O INFORMACIÓN"; a stored
                ' number with no enum member, such as 7, prints as "7".
                Return temp.ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property DescripcionSituacionAccionSiniestro As String
        Get
            If SituacionAccion.HasValue Then
                ' For example 2 becomes "EN CURSO DE EJECUCIÓN INICIADA" after the replacement
                ' below.
                Dim temp As ClavesSituacionAccionEnum = SituacionAccion.Value
                Return temp.ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property

End Class


Public Class estadossiniestros_eiac
    Public Enum ClavesSituacionSiniestroEnum
        ABIERTO = 1
        CERRADO = 2
        REABIERTO = 3
        RECHAZADO = 4
        DESCONOCIDA = 99
    End Enum


    ''' <summary>
    ''' Unlike the action mappings this returns a plain Integer; unmatched keys and exceptions both
    ''' give 99.
    ''' </summary>
    Public Shared Function ObtieneSituacionSiniestroV6(ByVal Clave As claves_situacionsiniestro) As Integer
        Try
            Select Case Clave
                Case claves_situacionsiniestro.Abierto : Return ClavesSituacionSiniestroEnum.ABIERTO
                Case claves_situacionsiniestro.Cerrado : Return ClavesSituacionSiniestroEnum.CERRADO
                Case claves_situacionsiniestro.ReAbierto : Return ClavesSituacionSiniestroEnum.REABIERTO
                Case claves_situacionsiniestro.Rechazado : Return ClavesSituacionSiniestroEnum.RECHAZADO
                Case Else : Return ClavesSituacionSiniestroEnum.DESCONOCIDA
            End Select
        Catch ex As Exception
            Return ClavesSituacionSiniestroEnum.DESCONOCIDA
        End Try
    End Function

    Public ReadOnly Property DescripcionSituacionSiniestro As String
        Get
            ' An unset state yields an empty string; otherwise 3 reads "REABIERTO" and 99 reads
            ' "DESCONOCIDA".
            If SituacionSiniestro.HasValue Then
                Dim temp As ClavesSituacionSiniestroEnum = SituacionSiniestro.Value
                Return temp.ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property


End Class
