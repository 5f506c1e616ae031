' Exposes the nullable Estado column as a status enum, falling back to SIN_REGISTROS when no value
' is stored, and as display text built from the enum name.
Imports ProcesosEIAC
Imports DevExpress.Utils.Frames

Partial Public Class vf_liquidacionesagentesverifactu

    Public ReadOnly Property DescripcionEstadoVerifactu As String
        Get
            Dim descripcion As String = ""
            descripcion = EstadoVerifactu.ToString

            ' For example, SIN_REGISTROS becomes "SIN REGISTROS".
            Return descripcion.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property EstadoVerifactu As liquidacionesagentes.EstadoVerifactuEnum
        Get
            If Estado.HasValue Then
                Return Estado.Value
            Else
                Return liquidacionesagentes.EstadoVerifactuEnum.SIN_REGISTROS
            End If
        End Get
    End Property


End Class
