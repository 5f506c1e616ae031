' Maps one bloqueos row to an EntityObject keyed by the integer idBloqueo; the factory sets the
' key through the property, so the setter's change reporting applies from the start.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one row of bloqueos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="bloqueos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class bloqueos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createbloqueos(idBloqueo As Integer) As bloqueos
        Dim bloqueos As bloqueos = New bloqueos
        bloqueos.idBloqueo = idBloqueo
        Return bloqueos
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idBloqueo() As Integer
        Get
            Return _idBloqueo
        End Get
        Set(value As Integer)
            ' Skips the hooks and both reports when the key is unchanged; for idBloqueo 0 on a new
            ' object nothing runs, since 0 is the field default.
            If (_idBloqueo <> value) Then
                OnidBloqueoChanging(value)
                ReportPropertyChanging("idBloqueo")
                ' A non-nullable Integer passes SetValidValue unchanged; the two reports wrap the
                ' write so the tracker sees the old and the new value.
                _idBloqueo = StructuralObject.SetValidValue(value, "idBloqueo")
                ReportPropertyChanged("idBloqueo")
                OnidBloqueoChanged()
            End If
        End Set
    End Property
    Private _idBloqueo As Integer
    Partial Private Sub OnidBloqueoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidBloqueoChanged()
    End Sub

#End Region

End Class
