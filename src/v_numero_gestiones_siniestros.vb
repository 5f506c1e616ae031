' Maps a row of view v_numero_gestiones_siniestros onto an Entity Framework object keyed by
' idSiniestro, its only mapped column.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_numero_gestiones_siniestros.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_numero_gestiones_siniestros")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_numero_gestiones_siniestros
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_numero_gestiones_siniestros(idSiniestro As Integer) As v_numero_gestiones_siniestros
        Dim v_numero_gestiones_siniestros As v_numero_gestiones_siniestros = New v_numero_gestiones_siniestros
        v_numero_gestiones_siniestros.idSiniestro = idSiniestro
        Return v_numero_gestiones_siniestros
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' As the entity key, idSiniestro decides identity within a context: two rows with the same
    ''' value resolve to one tracked object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSiniestro() As Integer
        Get
            Return _idSiniestro
        End Get
        Set(value As Integer)
            ' Equal values return early. A new key on an attached object outside the Added state
            ' makes ReportPropertyChanging throw.
            If (_idSiniestro <> value) Then
                OnidSiniestroChanging(value)
                ReportPropertyChanging("idSiniestro")
                _idSiniestro = StructuralObject.SetValidValue(value, "idSiniestro")
                ReportPropertyChanged("idSiniestro")
                OnidSiniestroChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, the Integer default, until the factory or a query sets it.
    ''' </summary>
    Private _idSiniestro As Integer
    Partial Private Sub OnidSiniestroChanging(value As Integer)
    End Sub
    Partial Private Sub OnidSiniestroChanged()
    End Sub

#End Region

End Class
