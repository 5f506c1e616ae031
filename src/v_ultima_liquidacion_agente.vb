' Maps a row of view v_ultima_liquidacion_agente onto an Entity Framework object whose one mapped
' column, idAgente, is its key.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_ultima_liquidacion_agente.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_ultima_liquidacion_agente")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_ultima_liquidacion_agente
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_ultima_liquidacion_agente(idAgente As Integer) As v_ultima_liquidacion_agente
        Dim v_ultima_liquidacion_agente As v_ultima_liquidacion_agente = New v_ultima_liquidacion_agente
        v_ultima_liquidacion_agente.idAgente = idAgente
        Return v_ultima_liquidacion_agente
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Object identity follows idAgente alone. In a tracking query, duplicate idAgente values in
    ''' the view yield a single object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAgente() As Integer
        Get
            Return _idAgente
        End Get
        Set(value As Integer)
            ' The equality test lets code reassign the same key freely. Any other value on an
            ' attached object that is not Added makes ReportPropertyChanging throw.
            If (_idAgente <> value) Then
                OnidAgenteChanging(value)
                ReportPropertyChanging("idAgente")
                _idAgente = StructuralObject.SetValidValue(value, "idAgente")
                ReportPropertyChanged("idAgente")
                OnidAgenteChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, so Createv_ultima_liquidacion_agente(0) leaves it untouched and raises no
    ''' notifications.
    ''' </summary>
    Private _idAgente As Integer
    Partial Private Sub OnidAgenteChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAgenteChanged()
    End Sub

#End Region

End Class
