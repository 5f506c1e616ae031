' Projects a query of ficheros into lightweight vr_ficheros rows holding id, file name, date and
' description, leaving the file bytes out, and runs it at once through ToList.
Imports System.Data.Entity.Infrastructure

Public Class vr_ficheros
    Public Property idFichero As Integer
    Public Property NombreFichero As String
    Public Property Fecha As DateTime
    Public Property Descripcion As String


    Public Shared Function Obtiene_vr_ficheros(iqFicheros As IQueryable(Of ficheros)) As List(Of vr_ficheros)

        Return (From x In iqFicheros
            Select New vr_ficheros With {.Descripcion = x.Descripcion, .Fecha = x.Fecha, .idFichero = x.idFichero, .NombreFichero = x.NombreFichero
                   }).ToList
    End Function
End Class
