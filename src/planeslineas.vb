' Builds a display label from planLinea, a comma and a space, then descripcion.
Partial Public Class planeslineas

  Public ReadOnly Property PlanesLineasDescripcion As String
    Get
      Return planLinea & ", " & descripcion
    End Get
  End Property


End Class
