' Stand-in for the EIAC exchange-file classes, version 6: the XML-serializable types that a stored
' company file is read into, with only the types and members that bdGestionSeltefen uses.
Imports System.Xml.Serialization

Namespace ProcesosEIAC_V6

    ''' <summary>Root element of an EIAC file.</summary>
    <XmlRoot("ProcesosEIAC")>
    Public Class ProcesosEIAC
        Public Property Objetos As tipo_objetos
    End Class

    ''' <summary>The objects carried by the file, each element read into the type of its name.</summary>
    Public Class tipo_objetos
        <XmlElement("tipo_recibo", GetType(tipo_recibo)),
         XmlElement("tipo_movimientorecibo", GetType(tipo_movimientorecibo))>
        Public Property Items As Object()
    End Class

    Public Class tipo_recibo
    End Class

    Public Class tipo_movimientorecibo
    End Class

    Public Class tipo_formapago
        Public Property ClaseFormaPago As claves_formapago
    End Class

    Public Enum claves_formapago
        TALON_CIA
        BANCO
    End Enum

    Public Enum claves_estadoexpediente
        DECLARADO
        LIQUIDADO
        PENDIENTE
        REAPERTURA
        TERMINADO
    End Enum

    Public Enum claves_accionsiniestro
        DocumentacionInformacion
        Sentencia
        Peritacion
        Reparacion
    End Enum

    Public Enum claves_situacionaccion
        PendienteDeInicio
        EnCursoDeEjecucionIniciada
        Finalizada
    End Enum

    Public Enum claves_situacionsiniestro
        Abierto
        Cerrado
        ReAbierto
        Rechazado
    End Enum

    Public Enum claves_posicionsiniestro
        CULPA
        NO_CULPABLE
        INDETERMINADA
        NO_APLICA
    End Enum

End Namespace
