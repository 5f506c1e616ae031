' Maps one row of the mensajes table to an Entity Framework EntityObject. Createmensajes sets only
' idMensaje, so a new message starts with Destinatario, FechaEnvio and FechaAnulacion all set to
' Nothing. Each setter calls its partial Changing hook, reports the change to the tracker,
' validates through StructuralObject.SetValidValue, reports the change as done and calls its
' Changed hook. Because of this, edits made on an attached message are picked up by the context's
' SaveChanges.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one message sent (or to be sent) to a recipient. FechaEnvio and FechaAnulacion stay
''' empty until it is sent or cancelled.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="mensajes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class mensajes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createmensajes(idMensaje As Integer) As mensajes
        ' The new instance is detached; it is tracked only after it is added to a context.
        Dim mensajes As mensajes = New mensajes
        mensajes.idMensaje = idMensaje
        Return mensajes
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idMensaje() As Integer
        Get
            Return _idMensaje
        End Get
        Set(value As Integer)
            ' With this equality guard, reassigning the current key raises no hooks or
            ' notifications; the other properties have no such guard and report every assignment.
            If (_idMensaje <> value) Then
                OnidMensajeChanging(value)
                ReportPropertyChanging("idMensaje")
                _idMensaje = StructuralObject.SetValidValue(value, "idMensaje")
                ReportPropertyChanged("idMensaje")
                OnidMensajeChanged()
            End If
        End Set
    End Property
    Private _idMensaje As Integer
    Partial Private Sub OnidMensajeChanging(value As Integer)
    End Sub
    Partial Private Sub OnidMensajeChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Destinatario() As String
        Get
            Return _Destinatario
        End Get
        Set(value As String)
            OnDestinatarioChanging(value)
            ReportPropertyChanging("Destinatario")
            ' The True argument allows Nothing, so a message can be stored without a recipient; no
            ' format check happens here.
            _Destinatario = StructuralObject.SetValidValue(value, True, "Destinatario")
            ReportPropertyChanged("Destinatario")
            OnDestinatarioChanged()
        End Set
    End Property
    Private _Destinatario As String
    Partial Private Sub OnDestinatarioChanging(value As String)
    End Sub
    Partial Private Sub OnDestinatarioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEnvio() As Nullable(Of Date)
        Get
            Return _FechaEnvio
        End Get
        Set(value As Nullable(Of Date))
            OnFechaEnvioChanging(value)
            ReportPropertyChanging("FechaEnvio")
            ' Callers should test HasValue before reading Value, because reading Value while the
            ' date is Nothing throws InvalidOperationException.
            _FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            ReportPropertyChanged("FechaEnvio")
            OnFechaEnvioChanged()
        End Set
    End Property
    Private _FechaEnvio As Nullable(Of Date)
    Partial Private Sub OnFechaEnvioChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaEnvioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacion() As Nullable(Of Date)
        Get
            Return _FechaAnulacion
        End Get
        Set(value As Nullable(Of Date))
            OnFechaAnulacionChanging(value)
            ReportPropertyChanging("FechaAnulacion")
            ' The setters do not check one date against the other, so any combination of
            ' FechaEnvio and FechaAnulacion is stored as given.
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
            OnFechaAnulacionChanged()
        End Set
    End Property
    Private _FechaAnulacion As Nullable(Of Date)
    Partial Private Sub OnFechaAnulacionChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAnulacionChanged()
    End Sub

#End Region

End Class
