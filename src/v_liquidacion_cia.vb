' Maps a row of view v_liquidacion_cia onto an Entity Framework object. Its single mapped column,
' idLiquidacionCia, is also its entity key, and every change to it goes through EntityObject's
' notifications.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_liquidacion_cia.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_liquidacion_cia")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_liquidacion_cia
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_liquidacion_cia(idLiquidacionCia As Integer) As v_liquidacion_cia
        Dim v_liquidacion_cia As v_liquidacion_cia = New v_liquidacion_cia
        v_liquidacion_cia.idLiquidacionCia = idLiquidacionCia
        Return v_liquidacion_cia
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' As the only key member, this value is the row's identity. In a tracking query, two rows with
    ''' the same idLiquidacionCia resolve to one object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionCia() As Integer
        Get
            Return _idLiquidacionCia
        End Get
        Set(value As Integer)
            ' The comparison makes reassigning the current value a no-op. A different value on an
            ' attached object that is not in the Added state makes ReportPropertyChanging throw,
            ' because Entity Framework does not allow key edits there.
            If (_idLiquidacionCia <> value) Then
                OnidLiquidacionCiaChanging(value)
                ReportPropertyChanging("idLiquidacionCia")
                _idLiquidacionCia = StructuralObject.SetValidValue(value, "idLiquidacionCia")
                ReportPropertyChanged("idLiquidacionCia")
                OnidLiquidacionCiaChanged()
            End If
        End Set
    End Property
    Private _idLiquidacionCia As Integer
    Partial Private Sub OnidLiquidacionCiaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidLiquidacionCiaChanged()
    End Sub

#End Region

End Class
